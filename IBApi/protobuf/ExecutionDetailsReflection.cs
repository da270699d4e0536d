/*
 * Builds the protobuf file descriptor for ExecutionDetails.proto once, in the static constructor,
 * and exposes it through Descriptor. It links that descriptor to the Contract and Execution
 * descriptors it depends on. It also binds the ExecutionDetails CLR type and its parser to the
 * ReqId, Contract and Execution members.
 */
#pragma warning disable 1591, 0612, 3021, 8981
#region Designer generated code

using pb = global::Google.Protobuf;
using pbc = global::Google.Protobuf.Collections;
using pbr = global::Google.Protobuf.Reflection;
using scg = global::System.Collections.Generic;
namespace IBApi.protobuf {

  /// <summary>Holder for reflection information generated from ExecutionDetails.proto</summary>
  public static class ExecutionDetailsReflection {

    #region Descriptor
    /// <summary>File descriptor for ExecutionDetails.proto</summary>
    public static pbr::FileDescriptor Descriptor {
      // Reading this property first runs the static constructor, so callers see the built
      // descriptor.
      get { return descriptor; }
    }
    private static pbr::FileDescriptor descriptor;

    /// <summary>
    /// The runtime runs this once, before the first member access.
    /// </summary>
    static ExecutionDetailsReflection() {
      // The decoded bytes are a serialized descriptor; edits must keep the string valid Base64.
      byte[] descriptorData = global::System.Convert.FromBase64String(
          string.Concat(
            "ChZFeGVjdXRpb25EZXRhaWxzLnByb3RvEghwcm90b2J1ZhoOQ29udHJhY3Qu",
            "cHJvdG8aD0V4ZWN1dGlvbi5wcm90byKjAQoQRXhlY3V0aW9uRGV0YWlscxIS",
            "CgVyZXFJZBgBIAEoBUgAiAEBEikKCGNvbnRyYWN0GAIgASgLMhIucHJvdG9i",
            "dWYuQ29udHJhY3RIAYgBARIrCglleGVjdXRpb24YAyABKAsyEy5wcm90b2J1",
            "Zi5FeGVjdXRpb25IAogBAUIICgZfcmVxSWRCCwoJX2NvbnRyYWN0QgwKCl9l",
            "eGVjdXRpb25CQAoWY29tLmliLmNsaWVudC5wcm90b2J1ZkIVRXhlY3V0aW9u",
            "RGV0YWlsc1Byb3RvqgIOSUJBcGkucHJvdG9idWZiBnByb3RvMw=="));
      // The dependency descriptors are read here, so their own static constructors run first.
      descriptor = pbr::FileDescriptor.FromGeneratedCode(descriptorData,
          new pbr::FileDescriptor[] { global::IBApi.protobuf.ContractReflection.Descriptor, global::IBApi.protobuf.ExecutionReflection.Descriptor, },
          new pbr::GeneratedClrTypeInfo(null, null, new pbr::GeneratedClrTypeInfo[] {
            new pbr::GeneratedClrTypeInfo(typeof(global::IBApi.protobuf.ExecutionDetails), global::IBApi.protobuf.ExecutionDetails.Parser, new[]{ "ReqId", "Contract", "Execution" }, new[]{ "ReqId", "Contract", "Execution" }, null, null, null)
          }));
    }
    #endregion

  }
}

#endregion Designer generated code
