/*
 * Builds and exposes the protobuf file descriptor for the MarketRuleRequest message, so the
 * Google.Protobuf runtime can reflect over that message type.
 */
#pragma warning disable 1591, 0612, 3021, 8981
#region Designer generated code

using pb = global::Google.Protobuf;
using pbr = global::Google.Protobuf.Reflection;
namespace IBApi.protobuf {

  /// <summary>Holder for reflection information generated from MarketRuleRequest.proto</summary>
  public static class MarketRuleRequestReflection {

    #region Descriptor

    private static pbr::FileDescriptor descriptor;
    public static pbr::FileDescriptor Descriptor {
      get { return descriptor; }
    }

    /// <summary>
    /// The runtime runs this static constructor before the first read of Descriptor, so the getter
    /// never sees an unset field.
    /// </summary>
    static MarketRuleRequestReflection() {

      // Parses the embedded serialized descriptor with no dependency files and binds
      // MarketRuleRequest, its parser, its MarketRuleId property and the oneof of the same name.
      descriptor = pbr::FileDescriptor.FromGeneratedCode(
          System.Convert.FromBase64String(
              "ChdNYXJrZXRSdWxlUmVxdWVzdC5wcm90bxIIcHJvdG9idWYiPwoRTWFya2V0" +
              "UnVsZVJlcXVlc3QSGQoMbWFya2V0UnVsZUlkGAEgASgFSACIAQFCDwoNX21h" +
              "cmtldFJ1bGVJZEJBChZjb20uaWIuY2xpZW50LnByb3RvYnVmQhZNYXJrZXRS" +
              "dWxlUmVxdWVzdFByb3RvqgIOSUJBcGkucHJvdG9idWZiBnByb3RvMw=="),
          new pbr::FileDescriptor[] { },
          new pbr::GeneratedClrTypeInfo(null, null, new pbr::GeneratedClrTypeInfo[] {
            new pbr::GeneratedClrTypeInfo(typeof(global::IBApi.protobuf.MarketRuleRequest), global::IBApi.protobuf.MarketRuleRequest.Parser, new[]{ "MarketRuleId" }, new[]{ "MarketRuleId" }, null, null, null)
          }));
    }
    #endregion
  }
}

#endregion Designer generated code
