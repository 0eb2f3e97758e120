/*
 * Collects up to ten ibq41n words and joins a chosen range of them with spaces.
 */
namespace nsoftware.core {
internal class ibq41bu {

   public nsoftware.core.j2cs.ibq41n[] adn;
   public int b;



  internal ibq41bu () {
    adn = new nsoftware.core.j2cs.ibq41n[10];
    b = 0;
  }

  /// <summary>
  /// b stops at 9, so the tenth word and every later one overwrite slot 9.
  /// </summary>
  internal void a (nsoftware.core.j2cs.ibq41n word) {
    adn[b] = word;
    if (b < 9) {
      b = b + 1;
    }
  }

  internal nsoftware.core.j2cs.ibq41n a (int start, int end) {
    nsoftware.core.j2cs.ibq41n text = adn[start];
    while (start < end) {
      start++;
      text = nsoftware.core.j2cs.ibq41n.a(text, nsoftware.core.j2cs.ibq41n.a(nsoftware.core.j2cs.ibq41n.a(" "), adn[start]));
    }
    return text;
  }

}
}
