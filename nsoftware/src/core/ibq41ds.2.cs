using System;

namespace nsoftware.core {
/// <summary>
/// The rest of the key verification: the digest of a name, the 5-bit split of the base-32 form,
/// and the hex form a key is written in.
/// </summary>
internal partial class ibq41ds {
/// <summary>Splits the first bitCount bits of data, in place, into 5-bit values (0 to 31).</summary>
internal static void e(byte[] data, int bitCount) {
byte[] source=(byte[])data.Clone();
int groups=bitCount / 5;
for (int i=0; i < groups; i++) {
int bit=i * 5;
int index=bit / 8;
int window=(source[index] & 255) << 8;
if (index + 1 < source.Length) {
window|=source[index + 1] & 255;
}
data[i]=(byte)((window >> (11 - (bit % 8))) & 31);
}
}
/// <summary>
/// Digest of name and salt (each up to its closing 0) under key: each 8-byte block is mixed into
/// the running value, which the block cipher then encrypts. Room is left for the base-32 form.
/// </summary>
internal static byte[] c(byte[] name, byte[] salt, byte[] key) {
byte[] digest=new byte[16];
byte[] input=new byte[name.Length + salt.Length];
int length=0;
for (int i=0; i < name.Length && name[i] != 0; i++) {
input[(length++)]=name[i];
}
for (int i=0; i < salt.Length && salt[i] != 0; i++) {
input[(length++)]=salt[i];
}
for (int offset=0; offset < length || offset == 0; offset+=8) {
for (int i=0; i < 8 && offset + i < length; i++) {
digest[i]^=input[offset + i];
}
a(digest,0,key);
}
digest[0]^=(byte)length;
a(digest,0,key);
for (int i=8; i < digest.Length; i++) {
digest[i]=0;
}
return digest;
}
/// <summary>Reads count hex digits into count / 2 bytes (a non-hex digit counts as 0).</summary>
internal static byte[] a(byte[] hex, int count) {
byte[] result=new byte[count / 2 + 1];
for (int i=0; i + 1 < count && i + 1 < hex.Length; i+=2) {
result[i / 2]=(byte)((hexValue(hex[i]) << 4) | hexValue(hex[i + 1]));
}
return result;
}
private static int hexValue(byte digit) {
if (digit >= 48 && digit <= 57) return digit - 48;
if (digit >= 65 && digit <= 70) return digit - 55;
if (digit >= 97 && digit <= 102) return digit - 87;
return 0;
}
}
}
