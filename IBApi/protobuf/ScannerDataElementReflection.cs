/*
 * Builds and exposes the protobuf reflection descriptor for the ScannerDataElement message,
 * letting the protobuf runtime map that message's fields onto the C# ScannerDataElement type. A
 * static constructor decodes an embedded Base64 descriptor, links it to the Contract descriptor it
 * depends on and stores the result, which the Descriptor property then returns.
 */
#pragma warning disable 1591, 0612, 3021, 8981
#region Designer generated code

using pb = global::Google.Protobuf;
using pbc = global::Google.Protobuf.Collections;
using pbr = global::Google.Protobuf.Reflection;
using scg = global::System.Collections.Generic;
namespace IBApi.protobuf {

  /// <summary>Holder for reflection information generated from ScannerDataElement.proto</summary>
  public static class ScannerDataElementReflection {

    #region Descriptor
    /// <summary>File descriptor for ScannerDataElement.proto</summary>
    public static pbr::FileDescriptor Descriptor {
      // The runtime runs the static constructor before this first read, so the returned value is
      // already built.
      get { return descriptor; }
    }
    private static pbr::FileDescriptor descriptor;

    static ScannerDataElementReflection() {
      // The serialized descriptor is split into string pieces and joined before Base64 decoding,
      // and any change to a piece alters the bytes parsed below.
      byte[] descriptorData = global::System.Convert.FromBase64String(
          string.Concat(
            "ChhTY2FubmVyRGF0YUVsZW1lbnQucHJvdG8SCHByb3RvYnVmGg5Db250cmFj",
            "dC5wcm90byKmAgoSU2Nhbm5lckRhdGFFbGVtZW50EhEKBHJhbmsYASABKAVI",
            "AIgBARIpCghjb250cmFjdBgCIAEoCzISLnByb3RvYnVmLkNvbnRyYWN0SAGI",
            "AQESFwoKbWFya2V0TmFtZRgDIAEoCUgCiAEBEhUKCGRpc3RhbmNlGAQgASgJ",
            "SAOIAQESFgoJYmVuY2htYXJrGAUgASgJSASIAQESFwoKcHJvamVjdGlvbhgG",
            "IAEoCUgFiAEBEhUKCGNvbWJvS2V5GAcgASgJSAaIAQFCBwoFX3JhbmtCCwoJ",
            "X2NvbnRyYWN0Qg0KC19tYXJrZXROYW1lQgsKCV9kaXN0YW5jZUIMCgpfYmVu",
            "Y2htYXJrQg0KC19wcm9qZWN0aW9uQgsKCV9jb21ib0tleUJCChZjb20uaWIu",
            "Y2xpZW50LnByb3RvYnVmQhdTY2FubmVyRGF0YUVsZW1lbnRQcm90b6oCDklC",
            "QXBpLnByb3RvYnVmYgZwcm90bzM="));
      // Reading ContractReflection.Descriptor as a dependency forces that type's static setup to
      // run first. The seven names map descriptor fields to ScannerDataElement properties in
      // order, and the second array, in the oneof-names position, repeats them.
      descriptor = pbr::FileDescriptor.FromGeneratedCode(descriptorData,
          new pbr::FileDescriptor[] { global::IBApi.protobuf.ContractReflection.Descriptor, },
          new pbr::GeneratedClrTypeInfo(null, null, new pbr::GeneratedClrTypeInfo[] {
            new pbr::GeneratedClrTypeInfo(typeof(global::IBApi.protobuf.ScannerDataElement), global::IBApi.protobuf.ScannerDataElement.Parser, new[]{ "Rank", "Contract", "MarketName", "Distance", "Benchmark", "Projection", "ComboKey" }, new[]{ "Rank", "Contract", "MarketName", "Distance", "Benchmark", "Projection", "ComboKey" }, null, null, null)
          }));
    }
    #endregion

  }
}

#endregion Designer generated code
