/*
 * Builds the protobuf reflection descriptor for the Contract message once per process and exposes
 * it through a static property. The static constructor decodes an embedded serialized descriptor,
 * links it to the ComboLeg and DeltaNeutralContract file descriptors, and binds the generated
 * Contract class and its parser to that message. Reading Descriptor is what triggers this setup.
 */
#pragma warning disable 1591, 0612, 3021, 8981
#region Designer generated code

using pb = global::Google.Protobuf;
using pbc = global::Google.Protobuf.Collections;
using pbr = global::Google.Protobuf.Reflection;
using scg = global::System.Collections.Generic;
namespace IBApi.protobuf {

  /// <summary>Holder for reflection information generated from Contract.proto</summary>
  public static class ContractReflection {

    #region Descriptor
    /// <summary>File descriptor for Contract.proto</summary>
    public static pbr::FileDescriptor Descriptor {
      // The runtime runs the static constructor before this getter executes, so the field is
      // already assigned when it is returned.
      get { return descriptor; }
    }
    /// <summary>
    /// Assigned only inside the static constructor.
    /// </summary>
    private static pbr::FileDescriptor descriptor;

    /// <summary>
    /// Runs at most once per process; if decoding or building throws here, that access and later
    /// uses of this class raise TypeInitializationException.
    /// </summary>
    static ContractReflection() {
      // The fragments are joined before decoding because the base64 text is only valid as one
      // string.
      byte[] descriptorData = global::System.Convert.FromBase64String(
          string.Concat(
            "Cg5Db250cmFjdC5wcm90bxIIcHJvdG9idWYaDkNvbWJvTGVnLnByb3RvGhpE",
            "ZWx0YU5ldXRyYWxDb250cmFjdC5wcm90byKLBwoIQ29udHJhY3QSEgoFY29u",
            "SWQYASABKAVIAIgBARITCgZzeW1ib2wYAiABKAlIAYgBARIUCgdzZWNUeXBl",
            "GAMgASgJSAKIAQESKQocbGFzdFRyYWRlRGF0ZU9yQ29udHJhY3RNb250aBgE",
            "IAEoCUgDiAEBEhMKBnN0cmlrZRgFIAEoAUgEiAEBEhIKBXJpZ2h0GAYgASgJ",
            "SAWIAQESFwoKbXVsdGlwbGllchgHIAEoAUgGiAEBEhUKCGV4Y2hhbmdlGAgg",
            "ASgJSAeIAQESGAoLcHJpbWFyeUV4Y2gYCSABKAlICIgBARIVCghjdXJyZW5j",
            "eRgKIAEoCUgJiAEBEhgKC2xvY2FsU3ltYm9sGAsgASgJSAqIAQESGQoMdHJh",
            "ZGluZ0NsYXNzGAwgASgJSAuIAQESFgoJc2VjSWRUeXBlGA0gASgJSAyIAQES",
            "EgoFc2VjSWQYDiABKAlIDYgBARIYCgtkZXNjcmlwdGlvbhgPIAEoCUgOiAEB",
            "EhUKCGlzc3VlcklkGBAgASgJSA+IAQESQQoUZGVsdGFOZXV0cmFsQ29udHJh",
            "Y3QYESABKAsyHi5wcm90b2J1Zi5EZWx0YU5ldXRyYWxDb250cmFjdEgQiAEB",
            "EhsKDmluY2x1ZGVFeHBpcmVkGBIgASgISBGIAQESHQoQY29tYm9MZWdzRGVz",
            "Y3JpcBgTIAEoCUgSiAEBEiUKCWNvbWJvTGVncxgUIAMoCzISLnByb3RvYnVm",
            "LkNvbWJvTGVnEhoKDWxhc3RUcmFkZURhdGUYFSABKAlIE4gBAUIICgZfY29u",
            "SWRCCQoHX3N5bWJvbEIKCghfc2VjVHlwZUIfCh1fbGFzdFRyYWRlRGF0ZU9y",
            "Q29udHJhY3RNb250aEIJCgdfc3RyaWtlQggKBl9yaWdodEINCgtfbXVsdGlw",
            "bGllckILCglfZXhjaGFuZ2VCDgoMX3ByaW1hcnlFeGNoQgsKCV9jdXJyZW5j",
            "eUIOCgxfbG9jYWxTeW1ib2xCDwoNX3RyYWRpbmdDbGFzc0IMCgpfc2VjSWRU",
            "eXBlQggKBl9zZWNJZEIOCgxfZGVzY3JpcHRpb25CCwoJX2lzc3VlcklkQhcK",
            "FV9kZWx0YU5ldXRyYWxDb250cmFjdEIRCg9faW5jbHVkZUV4cGlyZWRCEwoR",
            "X2NvbWJvTGVnc0Rlc2NyaXBCEAoOX2xhc3RUcmFkZURhdGVCOAoWY29tLmli",
            "LmNsaWVudC5wcm90b2J1ZkINQ29udHJhY3RQcm90b6oCDklCQXBpLnByb3Rv",
            "YnVmYgZwcm90bzM="));
      // Reading each dependency's Descriptor runs that class's own static constructor first, so it
      // is ready before this file is built. The first name array maps message fields to C#
      // properties in order. The second names the oneofs and lists every property except
      // ComboLegs. The trailing nulls mean there are no nested enums, extensions or nested types.
      descriptor = pbr::FileDescriptor.FromGeneratedCode(descriptorData,
          new pbr::FileDescriptor[] { global::IBApi.protobuf.ComboLegReflection.Descriptor, global::IBApi.protobuf.DeltaNeutralContractReflection.Descriptor, },
          new pbr::GeneratedClrTypeInfo(null, null, new pbr::GeneratedClrTypeInfo[] {
            new pbr::GeneratedClrTypeInfo(typeof(global::IBApi.protobuf.Contract), global::IBApi.protobuf.Contract.Parser, new[]{ "ConId", "Symbol", "SecType", "LastTradeDateOrContractMonth", "Strike", "Right", "Multiplier", "Exchange", "PrimaryExch", "Currency", "LocalSymbol", "TradingClass", "SecIdType", "SecId", "Description", "IssuerId", "DeltaNeutralContract", "IncludeExpired", "ComboLegsDescrip", "ComboLegs", "LastTradeDate" }, new[]{ "ConId", "Symbol", "SecType", "LastTradeDateOrContractMonth", "Strike", "Right", "Multiplier", "Exchange", "PrimaryExch", "Currency", "LocalSymbol", "TradingClass", "SecIdType", "SecId", "Description", "IssuerId", "DeltaNeutralContract", "IncludeExpired", "ComboLegsDescrip", "LastTradeDate" }, null, null, null)
          }));
    }
    #endregion
  }
}

#endregion Designer generated code
