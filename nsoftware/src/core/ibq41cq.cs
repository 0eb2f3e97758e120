/*
 * Wraps an ibq41a collection of ibq41n values. Reading by index gives the empty value for an index
 * outside 0 to items.c() minus one, or for a null entry, and otherwise converts the stored entry
 * to text.
 */
using nsoftware.core.j2cs;

namespace nsoftware.core {
internal class ibq41cq {
public ibq41n a(int index) {ibq41n result;
if (index < 0 || index >= items.c()) {
result=ibq41n.a("");
}
else if (items.b(index) == null) {
result=ibq41n.a("");
}
else {
result=ibq41n.a("" + (items.b(index)));
}
return result;
}
/// <summary>
/// Hands the value to items.d and always returns 0, whatever the collection does with it.
/// </summary>
public int b(ibq41n value) {int result;
items.d(value);
result=0;
return result;
}
public int a() {int result;
result=items.c();
return result;
}
public int a(ibq41n value) {int result;
result=items.b(value);
return result;
}
private ibq41a items=new ibq41a();
}
}
