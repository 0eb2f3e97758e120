/*
 * An exception type that adds nothing beyond a parameterless constructor.
 */
using System;
namespace nsoftware.core {
internal class ibq41ax : Exception {

  public ibq41ax () :  base() {
  }

}
}
