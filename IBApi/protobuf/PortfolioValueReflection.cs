/*
 * Builds the protobuf file descriptor for the PortfolioValue message once, in the static
 * constructor, and exposes it through Descriptor.
 */
using pb = global::Google.Protobuf;
using pbr = global::Google.Protobuf.Reflection;

namespace IBApi.protobuf
{
    /// <summary>Holder for reflection information generated from PortfolioValue.proto</summary>
    public static class PortfolioValueReflection
    {
        /// <summary>File descriptor for PortfolioValue.proto</summary>
        public static pbr::FileDescriptor Descriptor
        {
            get { return descriptor; }
        }
        private static pbr::FileDescriptor descriptor;

        /// <summary>
        /// Runs once, before Descriptor is first read. The embedded Base64 text is the serialized
        /// file description that FromGeneratedCode parses.
        /// </summary>
        static PortfolioValueReflection()
        {
            byte[] descriptorData = global::System.Convert.FromBase64String(
                string.Concat(
                    "ChRQb3J0Zm9saW9WYWx1ZS5wcm90bxIIcHJvdG9idWYaDkNvbnRyYWN0LnBy",
                    "b3RvIuwCCg5Qb3J0Zm9saW9WYWx1ZRIpCghjb250cmFjdBgBIAEoCzISLnBy",
                    "b3RvYnVmLkNvbnRyYWN0SACIAQESFQoIcG9zaXRpb24YAiABKAlIAYgBARIY",
                    "CgttYXJrZXRQcmljZRgDIAEoAUgCiAEBEhgKC21hcmtldFZhbHVlGAQgASgB",
                    "SAOIAQESGAoLYXZlcmFnZUNvc3QYBSABKAFIBIgBARIaCg11bnJlYWxpemVk",
                    "UE5MGAYgASgBSAWIAQESGAoLcmVhbGl6ZWRQTkwYByABKAFIBogBARIYCgth",
                    "Y2NvdW50TmFtZRgIIAEoCUgHiAEBQgsKCV9jb250cmFjdEILCglfcG9zaXRp",
                    "b25CDgoMX21hcmtldFByaWNlQg4KDF9tYXJrZXRWYWx1ZUIOCgxfYXZlcmFn",
                    "ZUNvc3RCEAoOX3VucmVhbGl6ZWRQTkxCDgoMX3JlYWxpemVkUE5MQg4KDF9h",
                    "Y2NvdW50TmFtZUI+ChZjb20uaWIuY2xpZW50LnByb3RvYnVmQhNQb3J0Zm9s",
                    "aW9WYWx1ZVByb3RvqgIOSUJBcGkucHJvdG9idWZiBnByb3RvMw=="));
            // ContractReflection.Descriptor is passed as the only dependency, so Contract's
            // descriptor is built first and the contract field can refer to it. The entry
            // registers PortfolioValue with its Parser. The first array names the eight
            // properties, and the library reads the second as the oneof names, here one per
            // property.
            descriptor = pbr::FileDescriptor.FromGeneratedCode(descriptorData,
                new pbr::FileDescriptor[] { ContractReflection.Descriptor },
                new pbr::GeneratedClrTypeInfo(null, null, new pbr::GeneratedClrTypeInfo[] {
                    new pbr::GeneratedClrTypeInfo(typeof(PortfolioValue), PortfolioValue.Parser,
                        new[] { "Contract", "Position", "MarketPrice", "MarketValue", "AverageCost", "UnrealizedPNL", "RealizedPNL", "AccountName" },
                        new[] { "Contract", "Position", "MarketPrice", "MarketValue", "AverageCost", "UnrealizedPNL", "RealizedPNL", "AccountName" },
                        null, null, null)
                }));
        }
    }
}
