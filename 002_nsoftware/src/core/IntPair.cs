namespace nsoftware.core {
/// <summary>
/// Reference type with writable fields, so every holder sees later changes.
/// </summary>
internal class IntPair {
  
  public int First;
  public int Second;
  
  // Constructor.
  public IntPair(int first, int second) {
    First = first;
    Second = second;
  }

}
}
