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

  // The engines name the two values a and b.
  public int a { get { return First; } set { First = value; } }
  public int b { get { return Second; } set { Second = value; } }

}
}
