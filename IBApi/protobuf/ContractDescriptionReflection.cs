/*
 * Builds and exposes the protobuf file descriptor for the ContractDescription message. The static
 * constructor decodes it once from embedded Base64 text and links it to the Contract file's
 * descriptor and to the generated ContractDescription class.
 */
using pb = global::Google.Protobuf;
using pbc = global::Google.Protobuf.Collections;
using pbr = global::Google.Protobuf.Reflection;
using scg = global::System.Collections.Generic;
namespace IBApi.protobuf {

  /// <summary>Holder for reflection information generated from ContractDescription.proto</summary>
  public static class ContractDescriptionReflection {

    #region Descriptor
    /// <summary>File descriptor for ContractDescription.proto</summary>
    public static pbr::FileDescriptor Descriptor {
      get { return descriptor; }
    }
    /// <summary>
    /// Assigned only in the static constructor, so it is set before Descriptor can be read.
    /// </summary>
    private static pbr::FileDescriptor descriptor;

    static ContractDescriptionReflection() {
      // The Base64 pieces are concatenated into one serialized descriptor before decoding.
      byte[] descriptorData = global::System.Convert.FromBase64String(
          string.Concat(
            "ChlDb250cmFjdERlc2NyaXB0aW9uLnByb3RvEghwcm90b2J1ZhoOQ29udHJh",
            "Y3QucHJvdG8iaQoTQ29udHJhY3REZXNjcmlwdGlvbhIpCghjb250cmFjdBgB",
            "IAEoCzISLnByb3RvYnVmLkNvbnRyYWN0SACIAQESGgoSZGVyaXZhdGl2ZVNl",
            "Y1R5cGVzGAIgAygJQgsKCV9jb250cmFjdEJDChZjb20uaWIuY2xpZW50LnBy",
            "b3RvYnVmQhhDb250cmFjdERlc2NyaXB0aW9uUHJvdG+qAg5JQkFwaS5wcm90",
            "b2J1ZmIGcHJvdG8z"));
      // Passing ContractReflection.Descriptor as a dependency makes that descriptor load first.
      // The type info maps ContractDescription to the properties Contract and DerivativeSecTypes
      // and to one oneof named Contract.
      descriptor = pbr::FileDescriptor.FromGeneratedCode(descriptorData,
          new pbr::FileDescriptor[] { global::IBApi.protobuf.ContractReflection.Descriptor, },
          new pbr::GeneratedClrTypeInfo(null, null, new pbr::GeneratedClrTypeInfo[] {
            new pbr::GeneratedClrTypeInfo(typeof(global::IBApi.protobuf.ContractDescription), global::IBApi.protobuf.ContractDescription.Parser, new[]{ "Contract", "DerivativeSecTypes" }, new[]{ "Contract" }, null, null, null)
          }));
    }
    #endregion
  }
}
