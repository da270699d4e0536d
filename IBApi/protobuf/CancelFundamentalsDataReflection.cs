/*
 * Builds the protobuf file descriptor for CancelFundamentalsData.proto once, on first use of the
 * class, and exposes it through Descriptor. The static constructor decodes embedded descriptor
 * bytes and registers the CancelFundamentalsData message type, its parser and its ReqId accessor.
 */
#pragma warning disable 1591, 0612, 3021, 8981
#region Designer generated code

using pb = global::Google.Protobuf;
using pbc = global::Google.Protobuf.Collections;
using pbr = global::Google.Protobuf.Reflection;
using scg = global::System.Collections.Generic;
namespace IBApi.protobuf {

  /// <summary>Holder for reflection information generated from CancelFundamentalsData.proto</summary>
  public static class CancelFundamentalsDataReflection {

    #region Descriptor
    /// <summary>File descriptor for CancelFundamentalsData.proto</summary>
    public static pbr::FileDescriptor Descriptor {
      // The static constructor runs before any static member is reached, so this getter never
      // returns an unset descriptor.
      get { return descriptor; }
    }
    /// <summary>File descriptor for CancelFundamentalsData.proto</summary>
    private static pbr::FileDescriptor descriptor;

    static CancelFundamentalsDataReflection() {
      // The serialized descriptor is kept as concatenated base64 chunks and decoded into one byte
      // array.
      byte[] descriptorData = global::System.Convert.FromBase64String(
          string.Concat(
            "ChxDYW5jZWxGdW5kYW1lbnRhbHNEYXRhLnByb3RvEghwcm90b2J1ZiI2ChZD",
            "YW5jZWxGdW5kYW1lbnRhbHNEYXRhEhIKBXJlcUlkGAEgASgFSACIAQFCCAoG",
            "X3JlcUlkQkYKFmNvbS5pYi5jbGllbnQucHJvdG9idWZCG0NhbmNlbEZ1bmRh",
            "bWVudGFsc0RhdGFQcm90b6oCDklCQXBpLnByb3RvYnVmYgZwcm90bzM="));
      // The empty array means no other file descriptors are imported. In the message entry, the
      // first ReqId array names the property and the second names the oneof.
      descriptor = pbr::FileDescriptor.FromGeneratedCode(descriptorData,
          new pbr::FileDescriptor[] { },
          new pbr::GeneratedClrTypeInfo(null, null, new pbr::GeneratedClrTypeInfo[] {
            new pbr::GeneratedClrTypeInfo(typeof(global::IBApi.protobuf.CancelFundamentalsData), global::IBApi.protobuf.CancelFundamentalsData.Parser, new[]{ "ReqId" }, new[]{ "ReqId" }, null, null, null)
          }));
    }
    #endregion

  }
}

#endregion Designer generated code
