#pragma warning disable 1591, 0612, 3021, 8981
#region Designer generated code

using pb = global::Google.Protobuf;
using pbc = global::Google.Protobuf.Collections;
using pbr = global::Google.Protobuf.Reflection;
using scg = global::System.Collections.Generic;
namespace IBApi.protobuf {

  /// <summary>Holder for reflection information generated from SetServerLogLevelRequest.proto</summary>
  public static partial class SetServerLogLevelRequestReflection {

    #region Descriptor
    private static pbr::FileDescriptor? descriptor;

    public static pbr::FileDescriptor Descriptor {
      get { return descriptor!; }
    }
    static SetServerLogLevelRequestReflection() {
      byte[] descriptorData = global::System.Convert.FromBase64String(
          string.Concat(
            "Ch5TZXRTZXJ2ZXJMb2dMZXZlbFJlcXVlc3QucHJvdG8SCHByb3RvYnVmIj4K",
            "GFNldFNlcnZlckxvZ0xldmVsUmVxdWVzdBIVCghsb2dMZXZlbBgBIAEoBUgA",
            "iAEBQgsKCV9sb2dMZXZlbEJIChZjb20uaWIuY2xpZW50LnByb3RvYnVmQh1T",
            "ZXRTZXJ2ZXJMb2dMZXZlbFJlcXVlc3RQcm90b6oCDklCQXBpLnByb3RvYnVm",
            "YgZwcm90bzM="));
      descriptor = pbr::FileDescriptor.FromGeneratedCode(descriptorData,
          new pbr::FileDescriptor[] { },
          new pbr::GeneratedClrTypeInfo(null, null, new pbr::GeneratedClrTypeInfo[] {
            new pbr::GeneratedClrTypeInfo(typeof(global::IBApi.protobuf.SetServerLogLevelRequest), global::IBApi.protobuf.SetServerLogLevelRequest.Parser, new[]{ "LogLevel" }, new[]{ "LogLevel" }, null, null, null)
          }));
    }
    #endregion

  }
}
#endregion Designer generated code
