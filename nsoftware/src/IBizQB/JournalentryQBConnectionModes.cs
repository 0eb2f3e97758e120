/*
 * Connection-mode values that QBConnectionMode casts to and from int.
 */
namespace nsoftware.IBizQB {
  public enum JournalentryQBConnectionModes {

    qbcmPlain = 0,

    qbcmLocal = 1,

    qbcmWeb = 2,

    qbcmLocalOrWeb = 3

  }

}
