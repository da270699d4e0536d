/*
 * Builds the protobuf file descriptor for the ApiSettingsConfig message once per process and
 * exposes it through Descriptor. The static constructor decodes an embedded Base64 blob into
 * descriptor bytes. It then passes those bytes to FileDescriptor.FromGeneratedCode, together with
 * a table that binds the ApiSettingsConfig CLR type, its Parser and its property names to the
 * message described in the bytes. The descriptor field is the only shared state: the static
 * constructor writes it and the Descriptor getter reads it. The runtime finishes the constructor
 * before any reader can see the field, so callers need no particular call order.
 */
#pragma warning disable 1591, 0612, 3021, 8981
#region Designer generated code

using pb = global::Google.Protobuf;
using pbc = global::Google.Protobuf.Collections;
using pbr = global::Google.Protobuf.Reflection;
using scg = global::System.Collections.Generic;
namespace IBApi.protobuf {

  /// <summary>Holder for reflection information generated from ApiSettingsConfig.proto</summary>
  public static class ApiSettingsConfigReflection {
    #region Descriptor
    /// <summary>
    /// Set exactly once, by the static constructor, and never reassigned in this class; it is only
    /// unset while type initialization is still running.
    /// </summary>
    private static pbr::FileDescriptor descriptor;
    /// <summary>File descriptor for ApiSettingsConfig.proto</summary>
    public static pbr::FileDescriptor Descriptor {
      // The first access to this getter triggers the static constructor, so that first call pays
      // for Base64 decoding and descriptor building. If that work threw, every later access raises
      // TypeInitializationException instead of returning a value.
      get { return descriptor; }
    }

    /// <summary>
    /// The runtime runs this at most once, on first use of the class, and makes other threads wait
    /// until it completes, so no locking is needed around descriptor.
    /// </summary>
    static ApiSettingsConfigReflection() {
      // The fixed chunks are joined and decoded into the serialized descriptor, so changing any
      // single character changes the bytes. Malformed text makes FromBase64String throw
      // FormatException, which aborts type initialization for the whole class.
      byte[] descriptorData = global::System.Convert.FromBase64String(
          string.Concat(
            "ChdBcGlTZXR0aW5nc0NvbmZpZy5wcm90bxIIcHJvdG9idWYi3xMKEUFwaVNl",
            "dHRpbmdzQ29uZmlnEhgKC3JlYWRPbmx5QXBpGAEgASgISACIAQESKAobdG90",
            "YWxRdWFudGl0eUZvck11dHVhbEZ1bmRzGAIgASgISAGIAQESKwoeZG93bmxv",
            "YWRPcGVuT3JkZXJzT25Db25uZWN0aW9uGAMgASgISAKIAQESJgoZaW5jbHVk",
            "ZVZpcnR1YWxGeFBvc2l0aW9ucxgEIAEoCEgDiAEBEhwKD3ByZXBhcmVEYWls",
            "eVBuTBgFIAEoCEgEiAEBEjEKJHNlbmRTdGF0dXNVcGRhdGVzRm9yVm9sYXRp",
            "bGl0eU9yZGVycxgGIAEoCEgFiAEBEh4KEWVuY29kZUFwaU1lc3NhZ2VzGAcg",
            "ASgJSAaIAQESFwoKc29ja2V0UG9ydBgIIAEoBUgHiAEBEiEKFHVzZU5lZ2F0",
            "aXZlQXV0b1JhbmdlGAkgASgISAiIAQESJAoXY3JlYXRlQXBpTWVzc2FnZUxv",
            "Z0ZpbGUYCiABKAhICYgBARInChppbmNsdWRlTWFya2V0RGF0YUluTG9nRmls",
            "ZRgLIAEoCEgKiAEBEicKGmV4cG9zZVRyYWRpbmdTY2hlZHVsZVRvQXBpGAwg",
            "ASgISAuIAQESLwoic3BsaXRJbnN1cmVkRGVwb3NpdEZyb21DYXNoQmFsYW5j",
            "ZRgNIAEoCEgMiAEBEioKHXNlbmRaZXJvUG9zaXRpb25zRm9yVG9kYXlPbmx5",
            "GA4gASgISA2IAQESNAonbGV0QXBpQWNjb3VudFJlcXVlc3RzU3dpdGNoU3Vi",
            "c2NyaXB0aW9uGA8gASgISA6IAQESMgoldXNlQWNjb3VudEdyb3Vwc1dpdGhB",
            "bGxvY2F0aW9uTWV0aG9kcxgQIAEoCEgPiAEBEhkKDGxvZ2dpbmdMZXZlbBgR",
            "IAEoCUgQiAEBEhsKDm1hc3RlckNsaWVudElkGBIgASgFSBGIAQESHAoPYnVs",
            "a0RhdGFUaW1lb3V0GBMgASgFSBKIAQESIwoWY29tcG9uZW50RXhjaFNlcGFy",
            "YXRvchgUIAEoCUgTiAEBEiQKF3Nob3dGb3JleERhdGFJbjFfMTBQaXBzGBUg",
            "ASgISBSIAQESKAobYWxsb3dGb3JleFRyYWRpbmdJbjFfMTBQaXBzGBYgASgI",
            "SBWIAQESMwomcm91bmRBY2NvdW50VmFsdWVzVG9OZWFyZXN0V2hvbGVOdW1i",
            "ZXIYFyABKAhIFogBARIsCh9zZW5kTWFya2V0RGF0YUluTG90c0ZvclVzU3Rv",
            "Y2tzGBggASgISBeIAQESKAobc2hvd0FkdmFuY2VkT3JkZXJSZWplY3RJblVp",
            "GBkgASgISBiIAQESJwoacmVqZWN0TWVzc2FnZXNBYm92ZU1heFJhdGUYGiAB",
            "KAhIGYgBARIwCiNtYWludGFpbkNvbm5lY3Rpb25PbkluY29ycmVjdEZpZWxk",
            "cxgbIAEoCEgaiAEBEioKHWNvbXBhdGliaWxpdHlNb2RlTmFzZGFxU3RvY2tz",
            "GBwgASgISBuIAQESIwoWc2VuZEluc3RydW1lbnRUaW1lem9uZRgdIAEoCUgc",
            "iAEBEi0KIHNlbmRGb3JleERhdGFJbkNvbXBhdGliaWxpdHlNb2RlGB4gASgI",
            "SB2IAQESMQokbWFpbnRhaW5BbmRSZXN1Ym1pdE9yZGVyc09uUmVjb25uZWN0",
            "GB8gASgISB6IAQESIgoVaGlzdG9yaWNhbERhdGFNYXhTaXplGCAgASgFSB+I",
            "AQESMQokYXV0b1JlcG9ydE5ldHRpbmdFdmVudENvbnRyYWN0VHJhZGVzGCEg",
            "ASgISCCIAQESJgoZb3B0aW9uRXhlcmNpc2VSZXF1ZXN0VHlwZRgiIAEoCUgh",
            "iAEBEh8KEmFsbG93TG9jYWxob3N0T25seRgjIAEoCEgiiAEBEhIKCnRydXN0",
            "ZWRJUHMYJCADKAlCDgoMX3JlYWRPbmx5QXBpQh4KHF90b3RhbFF1YW50aXR5",
            "Rm9yTXV0dWFsRnVuZHNCIQofX2Rvd25sb2FkT3Blbk9yZGVyc09uQ29ubmVj",
            "dGlvbkIcChpfaW5jbHVkZVZpcnR1YWxGeFBvc2l0aW9uc0ISChBfcHJlcGFy",
            "ZURhaWx5UG5MQicKJV9zZW5kU3RhdHVzVXBkYXRlc0ZvclZvbGF0aWxpdHlP",
            "cmRlcnNCFAoSX2VuY29kZUFwaU1lc3NhZ2VzQg0KC19zb2NrZXRQb3J0QhcK",
            "FV91c2VOZWdhdGl2ZUF1dG9SYW5nZUIaChhfY3JlYXRlQXBpTWVzc2FnZUxv",
            "Z0ZpbGVCHQobX2luY2x1ZGVNYXJrZXREYXRhSW5Mb2dGaWxlQh0KG19leHBv",
            "c2VUcmFkaW5nU2NoZWR1bGVUb0FwaUIlCiNfc3BsaXRJbnN1cmVkRGVwb3Np",
            "dEZyb21DYXNoQmFsYW5jZUIgCh5fc2VuZFplcm9Qb3NpdGlvbnNGb3JUb2Rh",
            "eU9ubHlCKgooX2xldEFwaUFjY291bnRSZXF1ZXN0c1N3aXRjaFN1YnNjcmlw",
            "dGlvbkIoCiZfdXNlQWNjb3VudEdyb3Vwc1dpdGhBbGxvY2F0aW9uTWV0aG9k",
            "c0IPCg1fbG9nZ2luZ0xldmVsQhEKD19tYXN0ZXJDbGllbnRJZEISChBfYnVs",
            "a0RhdGFUaW1lb3V0QhkKF19jb21wb25lbnRFeGNoU2VwYXJhdG9yQhoKGF9z",
            "aG93Rm9yZXhEYXRhSW4xXzEwUGlwc0IeChxfYWxsb3dGb3JleFRyYWRpbmdJ",
            "bjFfMTBQaXBzQikKJ19yb3VuZEFjY291bnRWYWx1ZXNUb05lYXJlc3RXaG9s",
            "ZU51bWJlckIiCiBfc2VuZE1hcmtldERhdGFJbkxvdHNGb3JVc1N0b2Nrc0Ie",
            "Chxfc2hvd0FkdmFuY2VkT3JkZXJSZWplY3RJblVpQh0KG19yZWplY3RNZXNz",
            "YWdlc0Fib3ZlTWF4UmF0ZUImCiRfbWFpbnRhaW5Db25uZWN0aW9uT25JbmNv",
            "cnJlY3RGaWVsZHNCIAoeX2NvbXBhdGliaWxpdHlNb2RlTmFzZGFxU3RvY2tz",
            "QhkKF19zZW5kSW5zdHJ1bWVudFRpbWV6b25lQiMKIV9zZW5kRm9yZXhEYXRh",
            "SW5Db21wYXRpYmlsaXR5TW9kZUInCiVfbWFpbnRhaW5BbmRSZXN1Ym1pdE9y",
            "ZGVyc09uUmVjb25uZWN0QhgKFl9oaXN0b3JpY2FsRGF0YU1heFNpemVCJwol",
            "X2F1dG9SZXBvcnROZXR0aW5nRXZlbnRDb250cmFjdFRyYWRlc0IcChpfb3B0",
            "aW9uRXhlcmNpc2VSZXF1ZXN0VHlwZUIVChNfYWxsb3dMb2NhbGhvc3RPbmx5",
            "QkEKFmNvbS5pYi5jbGllbnQucHJvdG9idWZCFkFwaVNldHRpbmdzQ29uZmln",
            "UHJvdG+qAg5JQkFwaS5wcm90b2J1ZmIGcHJvdG8z"));
      // The empty array declares that this descriptor depends on no other file. The outer
      // GeneratedClrTypeInfo passes null for top-level enums and extensions and registers a single
      // message. For that message, the first string array supplies 36 property names, paired with
      // the descriptor's fields by position, so reordering either side mismatches accessors and
      // fields. The second array supplies 35 oneof names, one for every property except
      // TrustedIPs. The three trailing nulls register no nested enums, extensions or nested
      // messages.
      descriptor = pbr::FileDescriptor.FromGeneratedCode(descriptorData,
          new pbr::FileDescriptor[] { },
          new pbr::GeneratedClrTypeInfo(null, null, new pbr::GeneratedClrTypeInfo[] {
            new pbr::GeneratedClrTypeInfo(typeof(global::IBApi.protobuf.ApiSettingsConfig), global::IBApi.protobuf.ApiSettingsConfig.Parser,
              new[]{ "ReadOnlyApi", "TotalQuantityForMutualFunds", "DownloadOpenOrdersOnConnection", "IncludeVirtualFxPositions", "PrepareDailyPnL", "SendStatusUpdatesForVolatilityOrders", "EncodeApiMessages", "SocketPort", "UseNegativeAutoRange", "CreateApiMessageLogFile", "IncludeMarketDataInLogFile", "ExposeTradingScheduleToApi", "SplitInsuredDepositFromCashBalance", "SendZeroPositionsForTodayOnly", "LetApiAccountRequestsSwitchSubscription", "UseAccountGroupsWithAllocationMethods", "LoggingLevel", "MasterClientId", "BulkDataTimeout", "ComponentExchSeparator", "ShowForexDataIn110Pips", "AllowForexTradingIn110Pips", "RoundAccountValuesToNearestWholeNumber", "SendMarketDataInLotsForUsStocks", "ShowAdvancedOrderRejectInUi", "RejectMessagesAboveMaxRate", "MaintainConnectionOnIncorrectFields", "CompatibilityModeNasdaqStocks", "SendInstrumentTimezone", "SendForexDataInCompatibilityMode", "MaintainAndResubmitOrdersOnReconnect", "HistoricalDataMaxSize", "AutoReportNettingEventContractTrades", "OptionExerciseRequestType", "AllowLocalhostOnly", "TrustedIPs" },
              new[]{ "ReadOnlyApi", "TotalQuantityForMutualFunds", "DownloadOpenOrdersOnConnection", "IncludeVirtualFxPositions", "PrepareDailyPnL", "SendStatusUpdatesForVolatilityOrders", "EncodeApiMessages", "SocketPort", "UseNegativeAutoRange", "CreateApiMessageLogFile", "IncludeMarketDataInLogFile", "ExposeTradingScheduleToApi", "SplitInsuredDepositFromCashBalance", "SendZeroPositionsForTodayOnly", "LetApiAccountRequestsSwitchSubscription", "UseAccountGroupsWithAllocationMethods", "LoggingLevel", "MasterClientId", "BulkDataTimeout", "ComponentExchSeparator", "ShowForexDataIn110Pips", "AllowForexTradingIn110Pips", "RoundAccountValuesToNearestWholeNumber", "SendMarketDataInLotsForUsStocks", "ShowAdvancedOrderRejectInUi", "RejectMessagesAboveMaxRate", "MaintainConnectionOnIncorrectFields", "CompatibilityModeNasdaqStocks", "SendInstrumentTimezone", "SendForexDataInCompatibilityMode", "MaintainAndResubmitOrdersOnReconnect", "HistoricalDataMaxSize", "AutoReportNettingEventContractTrades", "OptionExerciseRequestType", "AllowLocalhostOnly" },
              null, null, null)
          }));
    }
    #endregion
  }
}

#endregion Designer generated code
