/*
 * Declares value types that describe native memory layouts for certificates, trust chains and
 * buffers, along with callback interfaces, error and state enumerations, and two kernel32 imports.
 * The certificate types nest: a CertificateContext points to a CertificateInfo, which embeds
 * DataBlob, BitBlob, AlgorithmIdentifier and PublicKeyInfo values. A ChainContext reaches
 * certificates through arrays of SimpleChain and ChainElement pointers. The interfaces only
 * declare members that take ibq41n values, indices and byte arrays. Structs with pointer fields
 * can be read only in unsafe code.
 */
using System;
using System.Runtime.InteropServices;
using nsoftware.core.j2cs;

namespace nsoftware.Sys.Internal.Private {
	/// <exclude/>
	[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
	public enum SystemErrors {
		/// <summary>
		/// These are the standard Win32 error codes of the same names, so a value returned by
		/// GetLastError can be compared with them directly.
		/// </summary>
		ERROR_SUCCESS = 0,
		ERROR_GEN_FAILURE = 31,
		ERROR_BUFFER_OVERFLOW = 111,
		ERROR_INSUFFICIENT_BUFFER = 122,
		ERROR_MOD_NOT_FOUND = 126
	}
}
namespace nsoftware.core {
	/// <summary>
	/// ChainContext, SimpleChain and ChainElement each embed this by value, so its two ints count
	/// toward their size.
	/// </summary>
	internal struct TrustStatus {
		internal int ErrorStatus;
		internal int InfoStatus;
	}
	internal struct BitBlob {
		internal int Length;
		/// <summary>
		/// Data points to Length bytes, and UnusedBits says how many trailing bits of the last byte
		/// are not part of the value; for example, Length 3 with UnusedBits 4 leaves 24 − 4 = 20
		/// meaningful bits.
		/// </summary>
		internal unsafe byte* Data;
		internal int UnusedBits;
	}
	internal struct UsageList {
		internal uint Count;
		/// <summary>
		/// Count gives how many pointer entries Identifiers holds.
		/// </summary>
		internal unsafe void** Identifiers;
	}
	internal struct SelectionParams {
		/// <summary>
		/// Like the other structs here that begin with Size, this field is not filled in
		/// automatically, and a default instance has Size 0.
		/// </summary>
		internal uint Size;
		internal uint Flags;
		internal unsafe CertificateContext** Certificates;
		internal unsafe void* Context;
		internal uint StoreCount;
		internal unsafe void** Stores;
		internal uint ColumnCount;
		internal unsafe uint* Columns;
		internal int FirstIndex;
		internal int SelectedIndex;
		internal int Result;
		internal uint Option;
		internal uint Style;
		internal uint Reserved;
	}
	internal interface IValueSink {
		void SetValue(int index, ibq41n value);
		void AddValue(int index, ibq41n value);
		void SetText(ibq41n value);
	}
	internal struct BlobArray {
		internal uint Count;
		internal uint Reserved;
		/// <summary>
		/// Items points to Count IndexedBlob records stored one after another, each carrying its
		/// own Index.
		/// </summary>
		internal unsafe IndexedBlob* Items;
	}
	internal struct ChainParams {
		internal int Size;
		/// <summary>
		/// This is embedded by value, so the Type and UsageList of RequestedUsage sit directly
		/// after Size.
		/// </summary>
		internal UsageMatch RequestedUsage;
	}
	internal struct Extension {
		unsafe private byte* objectId;
		bool critical;
		DataBlob value;
	}
	/// <summary>
	/// Implementers must also supply the tag, name and kind members of INativeEntry.
	/// </summary>
	internal interface ICertificateEntry : INativeEntry {
		void SetSubject(ibq41n value);
		ibq41n GetSubject();
		void SetEncoded(byte[] value);
		byte[] GetEncoded();
		void SetStore(ibq41n value);
		ibq41n GetStore();
		void SetStoreType(int value);
		int GetStoreType();
		void SetFlags(int value);
		int GetFlags();
		void SetIndex(int value);
		int GetIndex();
		bool HasPrivateKey();
		bool IsValid();
		bool IsOpen();
		/// <summary>
		/// The result is a pointer to an array of pointers, and the signature does not give the
		/// array's length.
		/// </summary>
		unsafe void** GetHandles();
	}
	internal interface IRecordHandler {
		void SetField(int index, ibq41n value);
		void SetAttribute(ibq41n name, int index, ibq41n value);
		void AddField(int index, ibq41n value);
		void BeginRecord(int index);
		void AppendField(int index, ibq41n value);
		void SetProperty(ibq41n name, ibq41n value);
		unsafe void ReadFlags(ibq41n name, bool[] flags);
		void Configure(ibq41n first, ibq41n second, ibq41n third, ibq41n fourth, ibq41n fifth, bool enabled);
		void EndRecord(int index);
		void AddAttribute(ibq41n name, int index, ibq41n value);
		void WriteData(int index, long position, byte[] data);
	}
	internal struct VersionInfo {
		internal int Size;
		internal int Major;
		internal int Minor;
		internal int Build;
		internal int Platform;
	}
	internal struct ChainElement {
		internal int Size;
		internal unsafe CertificateContext* Certificate;
		internal TrustStatus Status;
		internal unsafe void* RevocationInfo;
	}
	internal interface ITextSource {
		ibq41n GetText();
	}
	internal struct PublicKeyInfo {
		internal AlgorithmIdentifier Algorithm;
		internal BitBlob PublicKey;
	}
	internal struct IndexedBlob {
		internal int Index;
		internal uint Length;
		internal unsafe byte* Data;
	}
	internal interface ILongSource {
		long GetValue();
	}
	internal interface IIntSink {
		void SetValue(int value);
	}
	/// <summary>
	/// The fields are managed arrays, so this struct is not an unmanaged type and cannot be taken
	/// by pointer or copied as raw bytes like the structs around it.
	/// </summary>
	internal struct RsaKeyParts {
		internal uint BitLength;
		internal byte[] Modulus;
		internal byte[] Exponent;
		internal byte[] Prime1;
		internal byte[] Prime2;
		internal byte[] Exponent1;
		internal byte[] Exponent2;
		internal byte[] Coefficient;
	}
	internal struct FileTime {
		/// <summary>
		/// low and high are the two 32-bit halves of one 64-bit value; for example, high 1 and low
		/// 5 combine as (1 &lt;&lt; 32) + 5 = 4294967301.
		/// </summary>
		uint low;
		uint high;
	}
	internal struct DataBlob {
		internal int Length;
		/// <summary>
		/// Data is an IntPtr rather than a typed pointer, so this struct can be used outside unsafe
		/// code.
		/// </summary>
		internal IntPtr Data;
	}
	internal struct UsageMatch {
		internal uint Type;
		internal UsageList Usage;
	}
	internal struct ChainContext {
		internal int Size;
		internal TrustStatus Status;
		internal int ChainCount;
		/// <summary>
		/// Chains points to ChainCount SimpleChain pointers, and each SimpleChain points to
		/// ElementCount ChainElement pointers, so reaching a certificate takes two pointer hops per
		/// level.
		/// </summary>
		internal unsafe SimpleChain** Chains;
	}
	internal struct NamedEntry {
		internal int Size;
		internal uint Flags;
		internal uint Kind;
		internal unsafe char* Name;
	}
	internal interface INativeEntry {
		void SetTag(object value);
		object GetTag();
		ibq41n GetName();
		int GetKind();
	}
	internal interface IKeyHandler {
		void SetKey(ibq41n value);
		void Decode(byte[] data, ibq41n first, ibq41n second, ibq41n third, bool[] flags);
	}
	internal interface IMessageHandler {
		void SetData(byte[] data);
		void SetHeader(ibq41n value);
		void AddPart(ibq41n name, ibq41n type, ibq41n value, bool encoded);
		void SetBody(ibq41n value);
		void SetItem(int index, ibq41n value);
		void SetList(ibq41n name, ibq41n[] values);
		void SetFrom(ibq41n value);
		void SetTo(ibq41n value);
		void SetSubject(ibq41n value);
		void AddHeader(ibq41n name, ibq41n value);
		void InsertPart(ibq41n name, ibq41n type, ibq41n value, bool encoded);
		void SetParameter(ibq41n name, ibq41n value);
	}
	internal struct AlgorithmIdentifier {
		unsafe internal byte* ObjectId;
		internal DataBlob Parameters;
	}
	internal struct EndpointRecord {
		/// <summary>
		/// Each address is 32 bits wide, which fits IPv4 addresses, and each port uses ushort's 0
		/// to 65535 range.
		/// </summary>
		internal uint LocalAddress;
		internal ushort LocalPort;
		internal uint RemoteAddress;
		internal ushort RemotePort;
		internal uint ProxyAddress;
		internal ushort ProxyPort;
		internal uint State;
	}
	internal struct SimpleChain {
		internal int Size;
		internal TrustStatus Status;
		internal int ElementCount;
		internal unsafe ChainElement** Elements;
		internal unsafe void* TrustListInfo;
	}
	internal struct CertificateContext {
		internal int EncodingType;
		internal unsafe byte* Encoded;
		internal uint EncodedLength;
		internal unsafe CertificateInfo* Info;
		internal unsafe void* Store;
	}
	internal interface ITextSink {
		void Write(ibq41n value);
	}
	/// <summary>
	/// Pack=1 removes padding between fields, and Size=512 makes the struct 512 bytes even though
	/// the declared fields take far fewer, so the remaining bytes are zero in a default instance.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=1, Size=512)]
		internal struct DialogParams {
		internal unsafe char* Title;
		internal unsafe char* Text;
		internal uint Flags;
		internal uint Style;
		internal uint Options;
		internal unsafe void* Owner;
		internal uint Result;
	}
	internal struct BufferRef {
		internal int Length;
		internal int Capacity;
		internal unsafe void* Data;
	}
	internal struct CertificateInfo {
		internal uint Version;
		internal DataBlob SerialNumber;
		internal AlgorithmIdentifier SignatureAlgorithm;
		internal DataBlob Issuer;
		internal FileTime NotBefore;
		internal FileTime NotAfter;
		internal DataBlob Subject;
		internal PublicKeyInfo SubjectPublicKeyInfo;
		internal BitBlob IssuerUniqueId;
		internal BitBlob SubjectUniqueId;
		internal uint ExtensionCount;
		/// <summary>
		/// Extensions points to ExtensionCount Extension records, but the fields of Extension are
		/// private and cannot be reached through that type from here.
		/// </summary>
		internal unsafe Extension* Extensions;
	}
	internal struct HandleInfo {
		internal int Size;
		internal uint Flags;
		internal uint Type;
		internal uint Count;
		internal unsafe void* Data;
	}
	internal interface IFieldHandler {
		void SetField(int index, ibq41n value);
		void SetAttribute(ibq41n name, int index, ibq41n value);
		void SetData(byte[] data, bool final);
		void AddField(int index, ibq41n value);
		void AppendField(int index, ibq41n value);
		void Reset();
	}
	internal class NativeMethods {
		[DllImport("kernel32.dll")]
		unsafe internal static extern int RtlMoveMemory(byte *destination, byte *source, int length);
		[DllImport("kernel32.dll")]
		unsafe internal static extern int GetLastError();
	}
}
namespace nsoftware.core.j2cs {
	internal enum ParseState {
		/// <summary>
		/// Initial is 0, so a field of this type that is never assigned starts in Initial.
		/// </summary>
		Initial = 0,
		Active = 1,
		Done = 2
	}
	internal interface IKeyValueStore {
		void Clear();
		void Put(ibq41n key, ibq41n value);
		ibq41n GetAt(ibq41n key, int index);
		ibq41n GetOrDefault(ibq41n key, ibq41n defaultValue);
		void Remove(ibq41n key);
		void Reset();
		ibq41n Find(ibq41n key);
		int Count();
	}
}
