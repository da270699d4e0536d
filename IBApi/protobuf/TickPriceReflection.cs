/*
 * Builds the protobuf file descriptor for the TickPrice message and its five fields a single time,
 * and exposes it through Descriptor.
 */
using pb = global::Google.Protobuf;
using pbr = global::Google.Protobuf.Reflection;

namespace IBApi.protobuf
{
    public static class TickPriceReflection
    {
        private static pbr::FileDescriptor descriptor;

        public static pbr::FileDescriptor Descriptor
        {
            get { return descriptor; }
        }

        /// <summary>
        /// The static constructor runs before the class is first used, so Descriptor is assigned
        /// before any read.
        /// </summary>
        static TickPriceReflection()
        {
            // The serialized descriptor is embedded as Base64 and decoded to bytes here.
            byte[] descriptorData = global::System.Convert.FromBase64String(
                string.Concat(
                    "Cg9UaWNrUHJpY2UucHJvdG8SCHByb3RvYnVmIqsBCglUaWNrUHJpY2USEgoF",
                    "cmVxSWQYASABKAVIAIgBARIVCgh0aWNrVHlwZRgCIAEoBUgBiAEBEhIKBXBy",
                    "aWNlGAMgASgBSAKIAQESEQoEc2l6ZRgEIAEoCUgDiAEBEhUKCGF0dHJNYXNr",
                    "GAUgASgFSASIAQFCCAoGX3JlcUlkQgsKCV90aWNrVHlwZUIICgZfcHJpY2VC",
                    "BwoFX3NpemVCCwoJX2F0dHJNYXNrQjkKFmNvbS5pYi5jbGllbnQucHJvdG9i",
                    "dWZCDlRpY2tQcmljZVByb3RvqgIOSUJBcGkucHJvdG9idWZiBnByb3RvMw=="));
            // No dependency descriptors are passed. TickPrice and its Parser are bound to the
            // single message type, with its properties listed in field order.
            descriptor = pbr::FileDescriptor.FromGeneratedCode(descriptorData,
                new pbr::FileDescriptor[] { },
                new pbr::GeneratedClrTypeInfo(null, null, new pbr::GeneratedClrTypeInfo[] {
                    new pbr::GeneratedClrTypeInfo(typeof(global::IBApi.protobuf.TickPrice), global::IBApi.protobuf.TickPrice.Parser,
                        new[] { "ReqId", "TickType", "Price", "Size", "AttrMask" },
                        new[] { "ReqId", "TickType", "Price", "Size", "AttrMask" },
                        null, null, null)
                }));
        }
    }
}
