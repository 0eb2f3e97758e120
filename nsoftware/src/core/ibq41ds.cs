/*
 * Builds and checks license codes made from a normalized name, an eight-character machine code and
 * a 12-character hash code, all stored as hex text. Characters are normalized against the 32-entry
 * alphabet afa, with case folded and unknown characters dropped. Validation hex-decodes the
 * license and compares the hash code. It then applies rules chosen by the type character at
 * position 5: machine binding, a two-digit version, or a trial date window. Results are numeric
 * codes where 0 means accepted.
 */
using System;

using nsoftware.core.j2cs;

namespace nsoftware.core {
internal partial class ibq41ds {
internal static byte[] afa=new byte[] {(byte)48,(byte)49,(byte)50,(byte)51,(byte)52,(byte)53,(byte)54,(byte)55,(byte)56,(byte)57,(byte)65,(byte)66,(byte)67,(byte)68,(byte)69,(byte)70,(byte)71,(byte)72,(byte)74,(byte)75,(byte)77,(byte)78,(byte)80,(byte)82,(byte)83,(byte)84,(byte)85,(byte)86,(byte)87,(byte)88,(byte)89,(byte)90};
/// <summary>
/// True for six type codes; a type outside this set is rejected with code 10.
/// </summary>
public static bool h(byte code) {bool result;
switch ((byte)(((char)(code))))
{
case 65:
result=true;
break;
case 66:
result=true;
break;
case 67:
result=true;
break;
case 88:
result=true;
break;
case 83:
result=true;
break;
case 84:
result=true;
break;
default:
result=false;
break;
}
return result;
}
/// <summary>
/// Marks the trial type, whose date window b(byte[]) and a(byte[]) check.
/// </summary>
public static bool g(byte code) {bool result;
result=code == 88;
return result;
}
/// <summary>
/// Types in this set skip the machine-code check.
/// </summary>
public static bool f(byte code) {bool result;
switch ((byte)(((char)(code))))
{
case 65:
result=true;
break;
case 66:
result=true;
break;
case 67:
result=true;
break;
default:
result=false;
break;
}
return result;
}
/// <summary>
/// Types in this set must match the version argument.
/// </summary>
public static bool e(byte code) {bool result;
result=code == 67 || code == 84;
return result;
}
public static bool d(byte code) {bool result;
result=code == 66;
return result;
}
/// <summary>
/// TEA encryption of one 64-bit block with a 128-bit key over 32 rounds. Since + binds tighter than
/// ^, each step XORs (v&lt;&lt;4)+k, v+sum and (v&gt;&gt;5)+k.
/// </summary>
internal static void a(uint[] block, uint[] key) {uint v0=block[0];
uint v1=block[1];
uint sum=0;
uint delta=0x9e3779b9;
uint rounds=32;
while ((rounds--) > 0) {
sum+=delta;
v0+=(v1 << 4) + key[0] ^ (v1 + sum) ^ (v1 >> 5) + key[1];
v1+=(v0 << 4) + key[2] ^ (v0 + sum) ^ (v0 >> 5) + key[3];
}
block[0]=v0;
block[1]=v1;
}
/// <summary>
/// Reads four bytes at offset as a little-endian unsigned value.
/// </summary>
internal static uint f(byte[] data, int offset) {uint value=(uint)(data[offset + 3] & 255);
value=value * 256 + (data[offset + 2] & 255u);
value=value * 256 + (data[offset + 1] & 255u);
value=value * 256 + (data[offset] & 255u);
uint result=value;
return result;
}
/// <summary>
/// Writes value as four little-endian bytes starting at offset.
/// </summary>
internal static void a(uint value, byte[] data, int offset) {data[(offset++)]=(byte)(value);
data[(offset++)]=(byte)(value >> 8 & 255);
data[(offset++)]=(byte)(value >> 16 & 255);
data[(offset++)]=(byte)(value >> 24 & 255);
}
/// <summary>
/// Encrypts eight bytes of data in place, reading the block at offset and writing the result to
/// bytes 0 to 7.
/// </summary>
internal static void a(byte[] data, int offset, byte[] key) {uint[] block=new uint[2];
uint[] keyWords=new uint[4];
for (int blockIndex=0; blockIndex < 2; blockIndex++) {
block[blockIndex]=f(data,offset + blockIndex * 4);
}
for (int keyIndex=0; keyIndex < 4; keyIndex++) {
keyWords[keyIndex]=f(key,offset + keyIndex * 4);
}
a(block,keyWords);
for (int outIndex=0; outIndex < 2; outIndex++) {
a(block[outIndex],data,outIndex * 4);
}
}
/// <summary>
/// Maps a value to an alphabet character by its remainder mod 32; for example, 37 gives afa[5].
/// </summary>
internal static byte c(byte value) {byte current=value;
byte result=afa[(current & int.MaxValue) % 32];
return result;
}
/// <summary>
/// Returns a character's position in afa or -1. Lowercase letters are first raised by 32 to
/// uppercase, and three more codes are remapped before the lookup.
/// </summary>
internal static sbyte b(byte ch) {
if (ch >= 97 && ch <= 122) {
ch-=32;
}
if (ch == 73) {
ch=49;
}
if (ch == 76) {
ch=49;
}
if (ch == 79) {
ch=48;
}
sbyte index;
for (index=0; index < 32; index++) {
if (ch == afa[(int)(index)])
{
sbyte found=index;
return found;
}
}
sbyte notFound=-1;
return notFound;
}
internal static byte a(byte ch) {
if (ch >= 97 && ch <= 122) {
ch-=32;
}
byte result=ch;
return result;
}
/// <summary>
/// Normalizes a zero-terminated buffer in place from start. Each character found in the alphabet is
/// rewritten as its afa entry and others are dropped, with the tail zeroed up to the old
/// terminator. For example, four characters with one unknown keep three and zero the fourth slot;
/// the return value is the count kept. A zero terminator must be present.
/// </summary>
internal static int d(byte[] buffer, int start) {int read;
int write;
read=write=start;
while (buffer[read] != 0) {
sbyte value=b(buffer[read]);if (-1 != value) {
buffer[(write++)]=c((byte)(value));
}
else {
buffer[read]=0;
}
read++;
}
for (int clear=write; clear < read; clear++) {
buffer[clear]=0;
}
int count=write - start;
return count;
}
/// <summary>
/// Zero-pads length up to a multiple of 5, so data needs room for that plus a terminator. Every 5
/// input bytes give 8 output characters from afa: 12 bytes pad to 15 and give 24 characters and a
/// zero terminator.
/// </summary>
internal static byte[] c(byte[] data, int length) {
while ((length % 5) != 0) {
data[(length++)]=0;
}
data[length]=0;
int encodedLength=(length / 5) * 8;
byte[] encoded=new byte[encodedLength + 1];
int copyIndex;
for (copyIndex=0; copyIndex < length; copyIndex++) {
encoded[copyIndex]=data[copyIndex];
}
e(encoded,length * 8);
int mapIndex;
for (mapIndex=0; mapIndex < encodedLength; mapIndex++) {
encoded[mapIndex]=c(encoded[mapIndex]);
}
encoded[encodedLength]=0;
byte[] result=encoded;
return result;
}
/// <summary>
/// Adds the two digit values to each of the first 16 bytes, wrapping at 256; digits 2 and 3 add 5.
/// </summary>
protected internal static void a(byte[] data, byte first, byte second) {
for (int index=0; index < 16; index++) {
data[index]=(byte)((data[index]) + ((first - 48)) + ((second - 48)));
}
}
/// <summary>
/// Hashes name and salt with the key through the three-argument c, encodes 8 hash bytes as 16
/// characters and cuts the text to 12 by zeroing index 12.
/// </summary>
internal static byte[] b(byte[] name, byte[] salt, byte[] key) {byte[] hash=c(name,salt,key);
hash=c(hash,8);
hash[12]=0;
byte[] result=hash;
return result;
}
/// <summary>
/// Compares a supplied code with the expected hash code after normalization. It returns 1 if a zero
/// byte appears in the first 12 characters, 2 on the first mismatch, 3 if more than 12 characters
/// remain, and otherwise 4 or 0. code must hold fewer than 31 nonzero bytes.
/// </summary>
public static int b(byte[] name, byte[] salt, byte[] code, byte[] key) {
byte[] normalized=new byte[31];
int index;
for (index=0; index < code.Length && code[index] != 0; index++) {
normalized[index]=code[index];
}
normalized[index]=0;
d(normalized,0);
byte[] expected=b(name,salt,key);
int empty=1;
for (index=0; index < 12; index++) {
if (normalized[index] != 0) {
empty=0;
}
if (normalized[index] == 0) {
return 1;
}
if (normalized[index] != expected[index]) {
return 2;
}
}
if (normalized[12] != 0) {
return 3;
}
else if (empty != 0) {
return 4;
}
return 0;
}
/// <summary>
/// Derives this machine's 8-character code by hashing the machine name, prefixed by one fixed byte,
/// with an empty salt and a fixed key. It returns "00000000" if the name cannot be read.
/// </summary>
public static ibq41n a() {
byte[] buffer=new byte[100];
byte[] nameBytes;
ibq41n machineName;
try {
machineName=ibq41n.a(System.Environment.MachineName);
nameBytes=machineName.d();
}
catch(System.Exception) {
ibq41n fallback=ibq41n.a("00000000");
return fallback;
}
JavaSystem.a((Array)(nameBytes),0,(Array)(buffer),1,nameBytes.Length);
buffer[0]=(byte)(((int)'A'));
byte[] key={(byte)(((int)'K')),(byte)(((int)'E')),(byte)(((int)'Y')),(byte)(((int)'P')),(byte)(((int)'L')),(byte)(((int)'A')),(byte)(((int)'C')),(byte)(((int)'E')),(byte)(((int)'H')),(byte)(((int)'O')),(byte)(((int)'L')),(byte)(((int)'D')),(byte)(((int)'E')),(byte)(((int)'R')),(byte)(((int)'0')),(byte)(((int)'0'))};
byte[] hash=b(buffer,new byte[] {},key);
ibq41n result=new ibq41n(hash,0,8);
return result;
}
/// <summary>
/// Expands length bytes into 2*length hex characters in place. It works from the end so no byte is
/// overwritten before it is read; for example, 0x3C at index 0 becomes characters 3 and C at
/// indexes 0 and 1.
/// </summary>
public static byte[] b(byte[] data, int length) {
byte[] hexDigits={(byte)(((int)'0')),(byte)(((int)'1')),(byte)(((int)'2')),(byte)(((int)'3')),(byte)(((int)'4')),(byte)(((int)'5')),(byte)(((int)'6')),(byte)(((int)'7')),(byte)(((int)'8')),(byte)(((int)'9')),(byte)(((int)'A')),(byte)(((int)'B')),(byte)(((int)'C')),(byte)(((int)'D')),(byte)(((int)'E')),(byte)(((int)'F'))};
for (int index=length - 1; index >= 0; index--) {
byte value=data[index];
data[2 * index + 1]=hexDigits[(int)(((int)(value) & 15))];
value=(byte)((int)(value) >> 4);
data[2 * index]=hexDigits[(int)(((int)(value) & 15))];
}
byte[] result=data;
return result;
}
/// <summary>
/// Builds a license: the normalized name in bytes 0 to 39, the machine code in 40 to 47 and the
/// hash code in 50 to 61, all hex-expanded from 64 bytes into 128 characters plus a terminator. An
/// empty normalized name returns the buffer with only its first byte cleared.
/// </summary>
public static byte[] a(byte[] license, byte[] name, byte[] machineCode, byte[] key) {
if (license != null) {
license[0]=0;
}
d(name,0);
if (name[0] == 0) {
byte[] empty=license;
return empty;
}
byte[] hash=b(name,machineCode,key);
int index;
index=0;
for (; index < 40; index++) {
license[index]=name[index];
}
for (index=40; index < 48; index++) {
license[index]=machineCode[index - 40];
}
for (index=50; index < 62; index++) {
license[index]=hash[index - 50];
}
license=b(license,64);
license[128]=0;
byte[] result=license;
return result;
}
public static byte[] a(byte[] license, byte[] name, byte[] key) {byte[] machineCode=a().d();
byte[] result=a(license,name,machineCode,key);
return result;
}
/// <summary>
/// Validation codes: 17 for a null or short buffer, 18 for an empty name, 1 to 4 from the code
/// check and 10 for an unknown type. A machine-bound type returns 20 on a machine-code mismatch and
/// otherwise the trial date result. A versioned type returns 11 on a version mismatch.
/// </summary>
public static int a(byte[] license, byte[] key, int version) {int result;
if (license == null) {
result=17;
return result;
}
int lastIndex=license.Length - 1;if (lastIndex < 128) {
result=17;return result;
}
// Decodes the 128 hex characters back to 64 bytes and ends the text at index 64.
license=a(license,128);
license[64]=0;if (license[0] == 0) {
result=18;return result;
}
byte[] name=new byte[40];
byte[] salt=new byte[9];
byte[] code=new byte[16];
int index=0;
index=0;
for (; index < 40; index++) {
name[index]=license[index];
}
// The salt covers bytes 40 to 48, one more than the eight machine-code bytes written at build
// time.
for (index=40; index < 49; index++) {
salt[index - 40]=license[index];
}
for (index=50; index < 62; index++) {
code[index - 50]=license[index];
}
int check=b(name,salt,code,key);
if (check != 0) {
result=check;
return result;
}
byte type=a(license[5]);
if (!h(type)) {
result=10;
return result;
}
if (!f(type)) {
byte[] machineCode=a().d();
index=0;
for (; index < 8; index++) {
if (machineCode[index] != license[40 + index])
{
result=20;
return result;
}
}
result=b(license);
return result;
}
if (e(type)) {
// The version is read from two digit characters at positions 6 and 7, so 1 and 5 give 15.
int licensedVersion=(10 * (license[6] - 48)) + (license[7] - 48);if (version != licensedVersion) {
result=11;
return result;
}
}
result=0;
return result;
}
/// <summary>
/// Trial check. Returns 9 once today passes the issue day plus grace, 12 if today is more than
/// grace days before the issue day, and otherwise 0, which is also the result for non-trial types.
/// Days are approximated as 365 per year since 2000 plus 30 per month plus the day. Year digits are
/// at positions 10 and 11, month at 6 and 7, day at 8 and 9 and grace at 12 and 13; the data is
/// normalized in place first.
/// </summary>
public static int b(byte[] data) {data[data.Length - 1]=0;
d(data,0);if (g(data[5]) == false) {
int notTrial=0;
return notTrial;
}
int graceDays=(10 * (data[12] - 48)) + (data[13] - 48);
System.DateTime now=System.DateTime.Now;
int today=(365 * (now.Year - 2000)) + (30 * now.Month) + now.Day;
// For example, year 24, month 03, day 10 gives 8760 + 90 + 10 = 8860, so a grace of 30 accepts
// 8830 to 8890.
int issued=(365 * ((10 * (data[10] - 48)) + (data[11] - 48))) + (30 * ((10 * (data[6] - 48)) + (data[7] - 48))) + ((10 * (data[8] - 48)) + (data[9] - 48));
if (today > issued + graceDays) {
int expired=9;
return expired;
}if (today < issued - graceDays) {
int notYetValid=12;
return notYetValid;
}
int valid=0;
return valid;
}
/// <summary>
/// Returns the trial days left, or 0 for non-trial types, after expiry, or before the issue day;
/// with issue day 8860, grace 30 and today 8875 it returns 15.
/// </summary>
public static int a(byte[] data) {data[data.Length - 1]=0;
d(data,0);if (g(data[5]) == false) {
int notTrial=0;
return notTrial;
}
int graceDays=(10 * (data[12] - 48)) + (data[13] - 48);
System.DateTime now=System.DateTime.Now;
int today=(365 * (now.Year - 2000)) + (30 * now.Month) + now.Day;
int issued=(365 * ((10 * (data[10] - 48)) + (data[11] - 48))) + (30 * ((10 * (data[6] - 48)) + (data[7] - 48))) + ((10 * (data[8] - 48)) + (data[9] - 48));
if (today > issued + graceDays) {
int expired=0;
return expired;
}if (today < issued) {
int notStarted=0;
return notStarted;
}
int remaining=issued + graceDays - today;
return remaining;
}
}
}
