/*
 * Holds a set of API settings as a protobuf message: thirty-five optional single-value fields (26
 * bools, 4 ints, 5 strings), a repeated string list, and any unrecognized fields read from input.
 * A bool or int is present when its bit in _hasBits0 is on, and a string is present when its
 * backing field is non-null; getters return defaults for absent fields. Writing goes WriteTo, then
 * the library, then InternalWriteTo, and CalculateSize must count the same bytes. Reading goes
 * MergeFrom(CodedInputStream), then InternalMergeFrom, which dispatches on each tag. Equals
 * compares effective values, while hashing, writing and merging consult presence.
 */
#pragma warning disable 1591, 0612, 3021, 8981
#region Designer generated code

using pb = global::Google.Protobuf;
using pbc = global::Google.Protobuf.Collections;
using pbr = global::Google.Protobuf.Reflection;
using scg = global::System.Collections.Generic;
namespace IBApi.protobuf {
  #region Messages
  /// <summary>
  /// The debugger shows an instance as the text from ToString, which is the JSON diagnostic form,
  /// without surrounding quotes because of the nq specifier.
  /// </summary>
  [global::System.Diagnostics.DebuggerDisplayAttribute("{ToString(),nq}")]
  public sealed class ApiSettingsConfig : pb::IMessage<ApiSettingsConfig>
      , pb::IBufferMessage
  {
    /// <summary>
    /// Keeps fields whose tags this message does not recognize, so they survive a parse followed by
    /// a write. It is null until a parse or merge brings such a field in, and the hash, size and
    /// write paths test it for null before use.
    /// </summary>
    private global::Google.Protobuf.UnknownFieldSet _unknownFields;
    /// <summary>
    /// Presence mask for the 30 bool and int fields, each with its own bit, from 1 (bit 0) for
    /// ReadOnlyApi up to 536870912 (bit 29) for AllowLocalhostOnly, which leaves bits 30 and 31
    /// free. String fields take no bit, so bit positions stop matching field numbers after field 7.
    /// Copying this one int copies every presence flag at once.
    /// </summary>
    private int _hasBits0;

    /// <summary>
    /// One shared parser for all callers; the lambda hands it a fresh empty instance to fill, so a
    /// parse starts from defaults with no presence bits set.
    /// </summary>
    private static readonly pb::MessageParser<ApiSettingsConfig> _parser = new pb::MessageParser<ApiSettingsConfig>(() => new ApiSettingsConfig());
    /// <summary>
    /// Entry point for reading a whole message, for example Parser.ParseFrom(bytes), which ends up
    /// in InternalMergeFrom on a new instance.
    /// </summary>
    public static pb::MessageParser<ApiSettingsConfig> Parser { get { return _parser; } }

    /// <summary>
    /// Schema description taken from index 0 of the file-level descriptor's message types;
    /// reflection-based tools, such as the JSON formatter used by ToString, read field names and
    /// numbers from it.
    /// </summary>
    public static pbr::MessageDescriptor Descriptor {
      get { return global::IBApi.protobuf.ApiSettingsConfigReflection.Descriptor.MessageTypes[0]; }
    }

    /// <summary>
    /// Satisfies the non-generic IMessage interface with the same static descriptor, so code
    /// holding only an IMessage sees the same schema.
    /// </summary>
    pbr::MessageDescriptor pb::IMessage.Descriptor {
      get { return Descriptor; }
    }

    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public ApiSettingsConfig() {
    }

    /// <summary>
    /// Copy constructor behind Clone. It assigns backing fields directly rather than through the
    /// setters, so no presence bit is turned on here except through the copied mask.
    /// </summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public ApiSettingsConfig(ApiSettingsConfig other) : this() {
      // Copying the mask keeps presence exactly as in the source: a field cleared there keeps its
      // stale backing value here too, but still reads as the default because its bit is off.
      // Strings are copied by reference, which is harmless because .NET strings cannot be changed.
      _hasBits0 = other._hasBits0;
      readOnlyApi_ = other.readOnlyApi_;
      totalQuantityForMutualFunds_ = other.totalQuantityForMutualFunds_;
      downloadOpenOrdersOnConnection_ = other.downloadOpenOrdersOnConnection_;
      includeVirtualFxPositions_ = other.includeVirtualFxPositions_;
      prepareDailyPnL_ = other.prepareDailyPnL_;
      sendStatusUpdatesForVolatilityOrders_ = other.sendStatusUpdatesForVolatilityOrders_;
      encodeApiMessages_ = other.encodeApiMessages_;
      socketPort_ = other.socketPort_;
      useNegativeAutoRange_ = other.useNegativeAutoRange_;
      createApiMessageLogFile_ = other.createApiMessageLogFile_;
      includeMarketDataInLogFile_ = other.includeMarketDataInLogFile_;
      exposeTradingScheduleToApi_ = other.exposeTradingScheduleToApi_;
      splitInsuredDepositFromCashBalance_ = other.splitInsuredDepositFromCashBalance_;
      sendZeroPositionsForTodayOnly_ = other.sendZeroPositionsForTodayOnly_;
      letApiAccountRequestsSwitchSubscription_ = other.letApiAccountRequestsSwitchSubscription_;
      useAccountGroupsWithAllocationMethods_ = other.useAccountGroupsWithAllocationMethods_;
      loggingLevel_ = other.loggingLevel_;
      masterClientId_ = other.masterClientId_;
      bulkDataTimeout_ = other.bulkDataTimeout_;
      componentExchSeparator_ = other.componentExchSeparator_;
      showForexDataIn110Pips_ = other.showForexDataIn110Pips_;
      allowForexTradingIn110Pips_ = other.allowForexTradingIn110Pips_;
      roundAccountValuesToNearestWholeNumber_ = other.roundAccountValuesToNearestWholeNumber_;
      sendMarketDataInLotsForUsStocks_ = other.sendMarketDataInLotsForUsStocks_;
      showAdvancedOrderRejectInUi_ = other.showAdvancedOrderRejectInUi_;
      rejectMessagesAboveMaxRate_ = other.rejectMessagesAboveMaxRate_;
      maintainConnectionOnIncorrectFields_ = other.maintainConnectionOnIncorrectFields_;
      compatibilityModeNasdaqStocks_ = other.compatibilityModeNasdaqStocks_;
      sendInstrumentTimezone_ = other.sendInstrumentTimezone_;
      sendForexDataInCompatibilityMode_ = other.sendForexDataInCompatibilityMode_;
      maintainAndResubmitOrdersOnReconnect_ = other.maintainAndResubmitOrdersOnReconnect_;
      historicalDataMaxSize_ = other.historicalDataMaxSize_;
      autoReportNettingEventContractTrades_ = other.autoReportNettingEventContractTrades_;
      optionExerciseRequestType_ = other.optionExerciseRequestType_;
      allowLocalhostOnly_ = other.allowLocalhostOnly_;
      // Clone gives this instance its own list, so adding to or removing from TrustedIPs on one
      // copy leaves the other untouched; the string elements themselves are shared.
      trustedIPs_ = other.trustedIPs_.Clone();
      // A null set stays null in the copy; a non-null one is duplicated, so later merges into
      // either instance stay separate.
      _unknownFields = pb::UnknownFieldSet.Clone(other._unknownFields);
    }

    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public ApiSettingsConfig Clone() {
      // Yields an independent copy through the copy constructor: presence, values, the TrustedIPs
      // list and unknown fields all come across.
      return new ApiSettingsConfig(this);
    }

    /// <summary>Field number for the "readOnlyApi" field.</summary>
    public const int ReadOnlyApiFieldNumber = 1;
    /// <summary>
    /// Value the getter reports while bit 0 of _hasBits0 is clear. The same default, backing field
    /// and mask bit pattern repeats for every bool and int field below, each with its own bit.
    /// </summary>
    private static readonly bool ReadOnlyApiDefaultValue = false;
    private bool readOnlyApi_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool ReadOnlyApi {
      // Reads the backing field only when bit 0 (value 1) is set; for example, after
      // ClearReadOnlyApi the backing field may still hold true, yet this returns false.
      get { if ((_hasBits0 & 1) != 0) { return readOnlyApi_; } else { return ReadOnlyApiDefaultValue; } }
      set {
        // Setting the bit even when the value is false marks the field as explicitly present, so
        // false is still written to the wire and still copied by MergeFrom, unlike a field left
        // unset.
        _hasBits0 |= 1;
        readOnlyApi_ = value;
      }
    }
    /// <summary>Gets whether the "readOnlyApi" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasReadOnlyApi {
      // Separates "set to false" from "never set", which the ReadOnlyApi getter alone cannot do
      // because both read as false.
      get { return (_hasBits0 & 1) != 0; }
    }
    /// <summary>Clears the value of the "readOnlyApi" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearReadOnlyApi() {
      // Only the bit is cleared; the backing field keeps its old value, which has no effect
      // because the getter, Equals, hashing, merging and writing all go through the bit.
      _hasBits0 &= ~1;
    }

    /// <summary>Field number for the "totalQuantityForMutualFunds" field.</summary>
    public const int TotalQuantityForMutualFundsFieldNumber = 2;
    private static readonly bool TotalQuantityForMutualFundsDefaultValue = false;
    private bool totalQuantityForMutualFunds_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool TotalQuantityForMutualFunds {
      // Uses mask 2 (bit 1) because fields 1 through 6 map to bits 0 through 5 in order.
      get { if ((_hasBits0 & 2) != 0) { return totalQuantityForMutualFunds_; } else { return TotalQuantityForMutualFundsDefaultValue; } }
      set {
        _hasBits0 |= 2;
        totalQuantityForMutualFunds_ = value;
      }
    }
    /// <summary>Gets whether the "totalQuantityForMutualFunds" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasTotalQuantityForMutualFunds {
      get { return (_hasBits0 & 2) != 0; }
    }
    /// <summary>Clears the value of the "totalQuantityForMutualFunds" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearTotalQuantityForMutualFunds() {
      _hasBits0 &= ~2;
    }

    /// <summary>Field number for the "downloadOpenOrdersOnConnection" field.</summary>
    public const int DownloadOpenOrdersOnConnectionFieldNumber = 3;
    private static readonly bool DownloadOpenOrdersOnConnectionDefaultValue = false;
    private bool downloadOpenOrdersOnConnection_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool DownloadOpenOrdersOnConnection {
      // Field 3 uses bit 2 (value 4). The getter, the Has property and the Clear method for one
      // field must all use the same mask, or presence and value would disagree.
      get { if ((_hasBits0 & 4) != 0) { return downloadOpenOrdersOnConnection_; } else { return DownloadOpenOrdersOnConnectionDefaultValue; } }
      set {
        _hasBits0 |= 4;
        downloadOpenOrdersOnConnection_ = value;
      }
    }
    /// <summary>Gets whether the "downloadOpenOrdersOnConnection" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasDownloadOpenOrdersOnConnection {
      get { return (_hasBits0 & 4) != 0; }
    }
    /// <summary>Clears the value of the "downloadOpenOrdersOnConnection" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearDownloadOpenOrdersOnConnection() {
      _hasBits0 &= ~4;
    }

    /// <summary>Field number for the "includeVirtualFxPositions" field.</summary>
    public const int IncludeVirtualFxPositionsFieldNumber = 4;
    private static readonly bool IncludeVirtualFxPositionsDefaultValue = false;
    private bool includeVirtualFxPositions_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool IncludeVirtualFxPositions {
      // Bit 3 (value 8) for field 4; as with the other bools, false comes back both when unset and
      // when explicitly set to false.
      get { if ((_hasBits0 & 8) != 0) { return includeVirtualFxPositions_; } else { return IncludeVirtualFxPositionsDefaultValue; } }
      set {
        _hasBits0 |= 8;
        includeVirtualFxPositions_ = value;
      }
    }
    /// <summary>Gets whether the "includeVirtualFxPositions" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasIncludeVirtualFxPositions {
      get { return (_hasBits0 & 8) != 0; }
    }
    /// <summary>Clears the value of the "includeVirtualFxPositions" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearIncludeVirtualFxPositions() {
      _hasBits0 &= ~8;
    }

    /// <summary>Field number for the "prepareDailyPnL" field.</summary>
    public const int PrepareDailyPnLFieldNumber = 5;
    private static readonly bool PrepareDailyPnLDefaultValue = false;
    private bool prepareDailyPnL_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool PrepareDailyPnL {
      // Bit 4 (value 16) for field 5. Presence matters when merging: MergeFrom copies this value
      // across only if the source has this bit on.
      get { if ((_hasBits0 & 16) != 0) { return prepareDailyPnL_; } else { return PrepareDailyPnLDefaultValue; } }
      set {
        _hasBits0 |= 16;
        prepareDailyPnL_ = value;
      }
    }
    /// <summary>Gets whether the "prepareDailyPnL" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasPrepareDailyPnL {
      get { return (_hasBits0 & 16) != 0; }
    }
    /// <summary>Clears the value of the "prepareDailyPnL" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearPrepareDailyPnL() {
      _hasBits0 &= ~16;
    }

    /// <summary>Field number for the "sendStatusUpdatesForVolatilityOrders" field.</summary>
    public const int SendStatusUpdatesForVolatilityOrdersFieldNumber = 6;
    private static readonly bool SendStatusUpdatesForVolatilityOrdersDefaultValue = false;
    private bool sendStatusUpdatesForVolatilityOrders_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool SendStatusUpdatesForVolatilityOrders {
      // Bit 5 (value 32) is the last bit whose position still equals the field number minus one,
      // because field 7 is a string and takes no bit.
      get { if ((_hasBits0 & 32) != 0) { return sendStatusUpdatesForVolatilityOrders_; } else { return SendStatusUpdatesForVolatilityOrdersDefaultValue; } }
      set {
        _hasBits0 |= 32;
        sendStatusUpdatesForVolatilityOrders_ = value;
      }
    }
    /// <summary>Gets whether the "sendStatusUpdatesForVolatilityOrders" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasSendStatusUpdatesForVolatilityOrders {
      get { return (_hasBits0 & 32) != 0; }
    }
    /// <summary>Clears the value of the "sendStatusUpdatesForVolatilityOrders" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearSendStatusUpdatesForVolatilityOrders() {
      _hasBits0 &= ~32;
    }

    /// <summary>Field number for the "encodeApiMessages" field.</summary>
    public const int EncodeApiMessagesFieldNumber = 7;
    /// <summary>
    /// Strings have no mask bit: presence is the backing field being non-null, and this default is
    /// what the getter returns when it is null.
    /// </summary>
    private static readonly string EncodeApiMessagesDefaultValue = "";
    private string encodeApiMessages_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public string EncodeApiMessages {
      // Returns the stored string or, when the field is absent, the empty default, so callers do
      // not get null from this getter.
      get { return encodeApiMessages_ ?? EncodeApiMessagesDefaultValue; }
      set {
        // Null is refused with an ArgumentNullException instead of meaning "absent";
        // ClearEncodeApiMessages removes the value. An empty string is accepted and counts as
        // present, so it is written to the wire.
        encodeApiMessages_ = pb::ProtoPreconditions.CheckNotNull(value, "value");
      }
    }
    /// <summary>Gets whether the "encodeApiMessages" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasEncodeApiMessages {
      // True for a non-null value, including an empty string, which the getter alone cannot tell
      // apart from an absent field.
      get { return encodeApiMessages_ != null; }
    }
    /// <summary>Clears the value of the "encodeApiMessages" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearEncodeApiMessages() {
      // The setter rejects null, so this is how a string field becomes absent again and drops out
      // of writing, hashing and merging.
      encodeApiMessages_ = null;
    }

    /// <summary>Field number for the "socketPort" field.</summary>
    public const int SocketPortFieldNumber = 8;
    private static readonly int SocketPortDefaultValue = 0;
    private int socketPort_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public int SocketPort {
      // Mask 64 is bit 6, not bit 7: field 8 is the seventh bool-or-int field because field 7 is a
      // string. Once set, a value of 0 or a negative number is still present and still written.
      get { if ((_hasBits0 & 64) != 0) { return socketPort_; } else { return SocketPortDefaultValue; } }
      set {
        _hasBits0 |= 64;
        socketPort_ = value;
      }
    }
    /// <summary>Gets whether the "socketPort" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasSocketPort {
      get { return (_hasBits0 & 64) != 0; }
    }
    /// <summary>Clears the value of the "socketPort" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearSocketPort() {
      _hasBits0 &= ~64;
    }

    /// <summary>Field number for the "useNegativeAutoRange" field.</summary>
    public const int UseNegativeAutoRangeFieldNumber = 9;
    private static readonly bool UseNegativeAutoRangeDefaultValue = false;
    private bool useNegativeAutoRange_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool UseNegativeAutoRange {
      // The shifted numbering continues here: field 9 uses bit 7 (value 128).
      get { if ((_hasBits0 & 128) != 0) { return useNegativeAutoRange_; } else { return UseNegativeAutoRangeDefaultValue; } }
      set {
        _hasBits0 |= 128;
        useNegativeAutoRange_ = value;
      }
    }
    /// <summary>Gets whether the "useNegativeAutoRange" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasUseNegativeAutoRange {
      get { return (_hasBits0 & 128) != 0; }
    }
    /// <summary>Clears the value of the "useNegativeAutoRange" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearUseNegativeAutoRange() {
      _hasBits0 &= ~128;
    }

    /// <summary>Field number for the "createApiMessageLogFile" field.</summary>
    public const int CreateApiMessageLogFileFieldNumber = 10;
    private static readonly bool CreateApiMessageLogFileDefaultValue = false;
    private bool createApiMessageLogFile_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool CreateApiMessageLogFile {
      // Field 10 takes bit 8 (value 256), the first bit beyond the lowest byte of the mask.
      get { if ((_hasBits0 & 256) != 0) { return createApiMessageLogFile_; } else { return CreateApiMessageLogFileDefaultValue; } }
      set {
        _hasBits0 |= 256;
        createApiMessageLogFile_ = value;
      }
    }
    /// <summary>Gets whether the "createApiMessageLogFile" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasCreateApiMessageLogFile {
      get { return (_hasBits0 & 256) != 0; }
    }
    /// <summary>Clears the value of the "createApiMessageLogFile" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearCreateApiMessageLogFile() {
      _hasBits0 &= ~256;
    }

    /// <summary>Field number for the "includeMarketDataInLogFile" field.</summary>
    public const int IncludeMarketDataInLogFileFieldNumber = 11;
    private static readonly bool IncludeMarketDataInLogFileDefaultValue = false;
    private bool includeMarketDataInLogFile_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool IncludeMarketDataInLogFile {
      // Field 11 uses bit 9 (value 512). Setting it adds two bytes in CalculateSize: one for tag
      // 88 and one for the value.
      get { if ((_hasBits0 & 512) != 0) { return includeMarketDataInLogFile_; } else { return IncludeMarketDataInLogFileDefaultValue; } }
      set {
        _hasBits0 |= 512;
        includeMarketDataInLogFile_ = value;
      }
    }
    /// <summary>Gets whether the "includeMarketDataInLogFile" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasIncludeMarketDataInLogFile {
      get { return (_hasBits0 & 512) != 0; }
    }
    /// <summary>Clears the value of the "includeMarketDataInLogFile" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearIncludeMarketDataInLogFile() {
      _hasBits0 &= ~512;
    }

    /// <summary>Field number for the "exposeTradingScheduleToApi" field.</summary>
    public const int ExposeTradingScheduleToApiFieldNumber = 12;
    private static readonly bool ExposeTradingScheduleToApiDefaultValue = false;
    private bool exposeTradingScheduleToApi_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool ExposeTradingScheduleToApi {
      // Bit 10 (value 1024) for field 12, whose varint tag is 12 × 8 = 96.
      get { if ((_hasBits0 & 1024) != 0) { return exposeTradingScheduleToApi_; } else { return ExposeTradingScheduleToApiDefaultValue; } }
      set {
        _hasBits0 |= 1024;
        exposeTradingScheduleToApi_ = value;
      }
    }
    /// <summary>Gets whether the "exposeTradingScheduleToApi" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasExposeTradingScheduleToApi {
      get { return (_hasBits0 & 1024) != 0; }
    }
    /// <summary>Clears the value of the "exposeTradingScheduleToApi" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearExposeTradingScheduleToApi() {
      _hasBits0 &= ~1024;
    }

    /// <summary>Field number for the "splitInsuredDepositFromCashBalance" field.</summary>
    public const int SplitInsuredDepositFromCashBalanceFieldNumber = 13;
    private static readonly bool SplitInsuredDepositFromCashBalanceDefaultValue = false;
    private bool splitInsuredDepositFromCashBalance_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool SplitInsuredDepositFromCashBalance {
      // Bit 11 (value 2048) for field 13, whose varint tag is 13 × 8 = 104.
      get { if ((_hasBits0 & 2048) != 0) { return splitInsuredDepositFromCashBalance_; } else { return SplitInsuredDepositFromCashBalanceDefaultValue; } }
      set {
        _hasBits0 |= 2048;
        splitInsuredDepositFromCashBalance_ = value;
      }
    }
    /// <summary>Gets whether the "splitInsuredDepositFromCashBalance" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasSplitInsuredDepositFromCashBalance {
      get { return (_hasBits0 & 2048) != 0; }
    }
    /// <summary>Clears the value of the "splitInsuredDepositFromCashBalance" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearSplitInsuredDepositFromCashBalance() {
      _hasBits0 &= ~2048;
    }

    /// <summary>Field number for the "sendZeroPositionsForTodayOnly" field.</summary>
    public const int SendZeroPositionsForTodayOnlyFieldNumber = 14;
    private static readonly bool SendZeroPositionsForTodayOnlyDefaultValue = false;
    private bool sendZeroPositionsForTodayOnly_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool SendZeroPositionsForTodayOnly {
      // Bit 12 (value 4096) for field 14, written with tag 112.
      get { if ((_hasBits0 & 4096) != 0) { return sendZeroPositionsForTodayOnly_; } else { return SendZeroPositionsForTodayOnlyDefaultValue; } }
      set {
        _hasBits0 |= 4096;
        sendZeroPositionsForTodayOnly_ = value;
      }
    }
    /// <summary>Gets whether the "sendZeroPositionsForTodayOnly" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasSendZeroPositionsForTodayOnly {
      get { return (_hasBits0 & 4096) != 0; }
    }
    /// <summary>Clears the value of the "sendZeroPositionsForTodayOnly" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearSendZeroPositionsForTodayOnly() {
      _hasBits0 &= ~4096;
    }

    /// <summary>Field number for the "letApiAccountRequestsSwitchSubscription" field.</summary>
    public const int LetApiAccountRequestsSwitchSubscriptionFieldNumber = 15;
    private static readonly bool LetApiAccountRequestsSwitchSubscriptionDefaultValue = false;
    private bool letApiAccountRequestsSwitchSubscription_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool LetApiAccountRequestsSwitchSubscription {
      // Bit 13 (value 8192) for field 15, the last field whose tag, 120, fits in one byte.
      get { if ((_hasBits0 & 8192) != 0) { return letApiAccountRequestsSwitchSubscription_; } else { return LetApiAccountRequestsSwitchSubscriptionDefaultValue; } }
      set {
        _hasBits0 |= 8192;
        letApiAccountRequestsSwitchSubscription_ = value;
      }
    }
    /// <summary>Gets whether the "letApiAccountRequestsSwitchSubscription" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasLetApiAccountRequestsSwitchSubscription {
      get { return (_hasBits0 & 8192) != 0; }
    }
    /// <summary>Clears the value of the "letApiAccountRequestsSwitchSubscription" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearLetApiAccountRequestsSwitchSubscription() {
      _hasBits0 &= ~8192;
    }

    /// <summary>Field number for the "useAccountGroupsWithAllocationMethods" field.</summary>
    public const int UseAccountGroupsWithAllocationMethodsFieldNumber = 16;
    private static readonly bool UseAccountGroupsWithAllocationMethodsDefaultValue = false;
    private bool useAccountGroupsWithAllocationMethods_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool UseAccountGroupsWithAllocationMethods {
      // Field 16 takes bit 14 (value 16384). It is also the first field whose wire tag needs two
      // bytes, as InternalWriteTo and CalculateSize show.
      get { if ((_hasBits0 & 16384) != 0) { return useAccountGroupsWithAllocationMethods_; } else { return UseAccountGroupsWithAllocationMethodsDefaultValue; } }
      set {
        _hasBits0 |= 16384;
        useAccountGroupsWithAllocationMethods_ = value;
      }
    }
    /// <summary>Gets whether the "useAccountGroupsWithAllocationMethods" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasUseAccountGroupsWithAllocationMethods {
      get { return (_hasBits0 & 16384) != 0; }
    }
    /// <summary>Clears the value of the "useAccountGroupsWithAllocationMethods" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearUseAccountGroupsWithAllocationMethods() {
      _hasBits0 &= ~16384;
    }

    /// <summary>Field number for the "loggingLevel" field.</summary>
    public const int LoggingLevelFieldNumber = 17;
    private static readonly string LoggingLevelDefaultValue = "";
    private string loggingLevel_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public string LoggingLevel {
      // Same null-means-absent pattern as EncodeApiMessages. For example, after LoggingLevel = ""
      // HasLoggingLevel is true, and the field costs three bytes: two tag bytes and one zero
      // length byte.
      get { return loggingLevel_ ?? LoggingLevelDefaultValue; }
      set {
        loggingLevel_ = pb::ProtoPreconditions.CheckNotNull(value, "value");
      }
    }
    /// <summary>Gets whether the "loggingLevel" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasLoggingLevel {
      // Non-null means present. A value assigned through the setter is present even when it equals
      // the empty default.
      get { return loggingLevel_ != null; }
    }
    /// <summary>Clears the value of the "loggingLevel" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearLoggingLevel() {
      // After clearing, the getter goes back to the empty default, and the field is skipped by
      // writing, hashing and merging.
      loggingLevel_ = null;
    }

    /// <summary>Field number for the "masterClientId" field.</summary>
    public const int MasterClientIdFieldNumber = 18;
    private static readonly int MasterClientIdDefaultValue = 0;
    private int masterClientId_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public int MasterClientId {
      // Field 18 uses bit 15 (value 32768): with strings at fields 7 and 17, it is the sixteenth
      // bool-or-int field.
      get { if ((_hasBits0 & 32768) != 0) { return masterClientId_; } else { return MasterClientIdDefaultValue; } }
      set {
        _hasBits0 |= 32768;
        masterClientId_ = value;
      }
    }
    /// <summary>Gets whether the "masterClientId" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasMasterClientId {
      get { return (_hasBits0 & 32768) != 0; }
    }
    /// <summary>Clears the value of the "masterClientId" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearMasterClientId() {
      _hasBits0 &= ~32768;
    }

    /// <summary>Field number for the "bulkDataTimeout" field.</summary>
    public const int BulkDataTimeoutFieldNumber = 19;
    private static readonly int BulkDataTimeoutDefaultValue = 0;
    private int bulkDataTimeout_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public int BulkDataTimeout {
      // Bit 16 (value 65536) for field 19. Like the other ints, a negative value set here takes
      // ten bytes on the wire, while a non-negative one takes at most five.
      get { if ((_hasBits0 & 65536) != 0) { return bulkDataTimeout_; } else { return BulkDataTimeoutDefaultValue; } }
      set {
        _hasBits0 |= 65536;
        bulkDataTimeout_ = value;
      }
    }
    /// <summary>Gets whether the "bulkDataTimeout" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasBulkDataTimeout {
      get { return (_hasBits0 & 65536) != 0; }
    }
    /// <summary>Clears the value of the "bulkDataTimeout" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearBulkDataTimeout() {
      _hasBits0 &= ~65536;
    }

    /// <summary>Field number for the "componentExchSeparator" field.</summary>
    public const int ComponentExchSeparatorFieldNumber = 20;
    private static readonly string ComponentExchSeparatorDefaultValue = "";
    private string componentExchSeparator_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public string ComponentExchSeparator {
      // Field 20 is a string; its tag is 20 × 8 + 2 = 162, which encodes as the two bytes 162, 1.
      get { return componentExchSeparator_ ?? ComponentExchSeparatorDefaultValue; }
      set {
        componentExchSeparator_ = pb::ProtoPreconditions.CheckNotNull(value, "value");
      }
    }
    /// <summary>Gets whether the "componentExchSeparator" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasComponentExchSeparator {
      get { return componentExchSeparator_ != null; }
    }
    /// <summary>Clears the value of the "componentExchSeparator" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearComponentExchSeparator() {
      componentExchSeparator_ = null;
    }

    /// <summary>Field number for the "showForexDataIn110Pips" field.</summary>
    public const int ShowForexDataIn110PipsFieldNumber = 21;
    private static readonly bool ShowForexDataIn110PipsDefaultValue = false;
    private bool showForexDataIn110Pips_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool ShowForexDataIn110Pips {
      // Field 21 takes bit 17 (value 131072); bit numbers now trail field numbers minus one by
      // three, one for each string so far.
      get { if ((_hasBits0 & 131072) != 0) { return showForexDataIn110Pips_; } else { return ShowForexDataIn110PipsDefaultValue; } }
      set {
        _hasBits0 |= 131072;
        showForexDataIn110Pips_ = value;
      }
    }
    /// <summary>Gets whether the "showForexDataIn110Pips" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasShowForexDataIn110Pips {
      get { return (_hasBits0 & 131072) != 0; }
    }
    /// <summary>Clears the value of the "showForexDataIn110Pips" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearShowForexDataIn110Pips() {
      _hasBits0 &= ~131072;
    }

    /// <summary>Field number for the "allowForexTradingIn110Pips" field.</summary>
    public const int AllowForexTradingIn110PipsFieldNumber = 22;
    private static readonly bool AllowForexTradingIn110PipsDefaultValue = false;
    private bool allowForexTradingIn110Pips_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool AllowForexTradingIn110Pips {
      // Bit 18 (value 262144) for field 22, whose tag 176 is written as 176, 1.
      get { if ((_hasBits0 & 262144) != 0) { return allowForexTradingIn110Pips_; } else { return AllowForexTradingIn110PipsDefaultValue; } }
      set {
        _hasBits0 |= 262144;
        allowForexTradingIn110Pips_ = value;
      }
    }
    /// <summary>Gets whether the "allowForexTradingIn110Pips" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasAllowForexTradingIn110Pips {
      get { return (_hasBits0 & 262144) != 0; }
    }
    /// <summary>Clears the value of the "allowForexTradingIn110Pips" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearAllowForexTradingIn110Pips() {
      _hasBits0 &= ~262144;
    }

    /// <summary>Field number for the "roundAccountValuesToNearestWholeNumber" field.</summary>
    public const int RoundAccountValuesToNearestWholeNumberFieldNumber = 23;
    private static readonly bool RoundAccountValuesToNearestWholeNumberDefaultValue = false;
    private bool roundAccountValuesToNearestWholeNumber_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool RoundAccountValuesToNearestWholeNumber {
      // Bit 19 (value 524288) for field 23; tag 184, and the field costs three bytes when present.
      get { if ((_hasBits0 & 524288) != 0) { return roundAccountValuesToNearestWholeNumber_; } else { return RoundAccountValuesToNearestWholeNumberDefaultValue; } }
      set {
        _hasBits0 |= 524288;
        roundAccountValuesToNearestWholeNumber_ = value;
      }
    }
    /// <summary>Gets whether the "roundAccountValuesToNearestWholeNumber" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasRoundAccountValuesToNearestWholeNumber {
      get { return (_hasBits0 & 524288) != 0; }
    }
    /// <summary>Clears the value of the "roundAccountValuesToNearestWholeNumber" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearRoundAccountValuesToNearestWholeNumber() {
      _hasBits0 &= ~524288;
    }

    /// <summary>Field number for the "sendMarketDataInLotsForUsStocks" field.</summary>
    public const int SendMarketDataInLotsForUsStocksFieldNumber = 24;
    private static readonly bool SendMarketDataInLotsForUsStocksDefaultValue = false;
    private bool sendMarketDataInLotsForUsStocks_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool SendMarketDataInLotsForUsStocks {
      // Bit 20 (value 1048576) for field 24, read back under switch case 192.
      get { if ((_hasBits0 & 1048576) != 0) { return sendMarketDataInLotsForUsStocks_; } else { return SendMarketDataInLotsForUsStocksDefaultValue; } }
      set {
        _hasBits0 |= 1048576;
        sendMarketDataInLotsForUsStocks_ = value;
      }
    }
    /// <summary>Gets whether the "sendMarketDataInLotsForUsStocks" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasSendMarketDataInLotsForUsStocks {
      get { return (_hasBits0 & 1048576) != 0; }
    }
    /// <summary>Clears the value of the "sendMarketDataInLotsForUsStocks" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearSendMarketDataInLotsForUsStocks() {
      _hasBits0 &= ~1048576;
    }

    /// <summary>Field number for the "showAdvancedOrderRejectInUi" field.</summary>
    public const int ShowAdvancedOrderRejectInUiFieldNumber = 25;
    private static readonly bool ShowAdvancedOrderRejectInUiDefaultValue = false;
    private bool showAdvancedOrderRejectInUi_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool ShowAdvancedOrderRejectInUi {
      // Bit 21 (value 2097152) for field 25, tag 200.
      get { if ((_hasBits0 & 2097152) != 0) { return showAdvancedOrderRejectInUi_; } else { return ShowAdvancedOrderRejectInUiDefaultValue; } }
      set {
        _hasBits0 |= 2097152;
        showAdvancedOrderRejectInUi_ = value;
      }
    }
    /// <summary>Gets whether the "showAdvancedOrderRejectInUi" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasShowAdvancedOrderRejectInUi {
      get { return (_hasBits0 & 2097152) != 0; }
    }
    /// <summary>Clears the value of the "showAdvancedOrderRejectInUi" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearShowAdvancedOrderRejectInUi() {
      _hasBits0 &= ~2097152;
    }

    /// <summary>Field number for the "rejectMessagesAboveMaxRate" field.</summary>
    public const int RejectMessagesAboveMaxRateFieldNumber = 26;
    private static readonly bool RejectMessagesAboveMaxRateDefaultValue = false;
    private bool rejectMessagesAboveMaxRate_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool RejectMessagesAboveMaxRate {
      // Bit 22 (value 4194304) for field 26, tag 208.
      get { if ((_hasBits0 & 4194304) != 0) { return rejectMessagesAboveMaxRate_; } else { return RejectMessagesAboveMaxRateDefaultValue; } }
      set {
        _hasBits0 |= 4194304;
        rejectMessagesAboveMaxRate_ = value;
      }
    }
    /// <summary>Gets whether the "rejectMessagesAboveMaxRate" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasRejectMessagesAboveMaxRate {
      get { return (_hasBits0 & 4194304) != 0; }
    }
    /// <summary>Clears the value of the "rejectMessagesAboveMaxRate" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearRejectMessagesAboveMaxRate() {
      _hasBits0 &= ~4194304;
    }

    /// <summary>Field number for the "maintainConnectionOnIncorrectFields" field.</summary>
    public const int MaintainConnectionOnIncorrectFieldsFieldNumber = 27;
    private static readonly bool MaintainConnectionOnIncorrectFieldsDefaultValue = false;
    private bool maintainConnectionOnIncorrectFields_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool MaintainConnectionOnIncorrectFields {
      // Bit 23 (value 8388608) for field 27, tag 216.
      get { if ((_hasBits0 & 8388608) != 0) { return maintainConnectionOnIncorrectFields_; } else { return MaintainConnectionOnIncorrectFieldsDefaultValue; } }
      set {
        _hasBits0 |= 8388608;
        maintainConnectionOnIncorrectFields_ = value;
      }
    }
    /// <summary>Gets whether the "maintainConnectionOnIncorrectFields" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasMaintainConnectionOnIncorrectFields {
      get { return (_hasBits0 & 8388608) != 0; }
    }
    /// <summary>Clears the value of the "maintainConnectionOnIncorrectFields" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearMaintainConnectionOnIncorrectFields() {
      _hasBits0 &= ~8388608;
    }

    /// <summary>Field number for the "compatibilityModeNasdaqStocks" field.</summary>
    public const int CompatibilityModeNasdaqStocksFieldNumber = 28;
    private static readonly bool CompatibilityModeNasdaqStocksDefaultValue = false;
    private bool compatibilityModeNasdaqStocks_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool CompatibilityModeNasdaqStocks {
      // Bit 24 (value 16777216) for field 28; the string at field 29 after it again takes no bit.
      get { if ((_hasBits0 & 16777216) != 0) { return compatibilityModeNasdaqStocks_; } else { return CompatibilityModeNasdaqStocksDefaultValue; } }
      set {
        _hasBits0 |= 16777216;
        compatibilityModeNasdaqStocks_ = value;
      }
    }
    /// <summary>Gets whether the "compatibilityModeNasdaqStocks" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasCompatibilityModeNasdaqStocks {
      get { return (_hasBits0 & 16777216) != 0; }
    }
    /// <summary>Clears the value of the "compatibilityModeNasdaqStocks" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearCompatibilityModeNasdaqStocks() {
      _hasBits0 &= ~16777216;
    }

    /// <summary>Field number for the "sendInstrumentTimezone" field.</summary>
    public const int SendInstrumentTimezoneFieldNumber = 29;
    private static readonly string SendInstrumentTimezoneDefaultValue = "";
    private string sendInstrumentTimezone_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public string SendInstrumentTimezone {
      // Field 29 is the fourth string field; presence again rests on the backing field being
      // non-null, not on a mask bit.
      get { return sendInstrumentTimezone_ ?? SendInstrumentTimezoneDefaultValue; }
      set {
        sendInstrumentTimezone_ = pb::ProtoPreconditions.CheckNotNull(value, "value");
      }
    }
    /// <summary>Gets whether the "sendInstrumentTimezone" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasSendInstrumentTimezone {
      get { return sendInstrumentTimezone_ != null; }
    }
    /// <summary>Clears the value of the "sendInstrumentTimezone" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearSendInstrumentTimezone() {
      sendInstrumentTimezone_ = null;
    }

    /// <summary>Field number for the "sendForexDataInCompatibilityMode" field.</summary>
    public const int SendForexDataInCompatibilityModeFieldNumber = 30;
    private static readonly bool SendForexDataInCompatibilityModeDefaultValue = false;
    private bool sendForexDataInCompatibilityMode_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool SendForexDataInCompatibilityMode {
      // Bit 25 (value 33554432) for field 30: 30 − 1 = 29, minus the four string fields before it.
      get { if ((_hasBits0 & 33554432) != 0) { return sendForexDataInCompatibilityMode_; } else { return SendForexDataInCompatibilityModeDefaultValue; } }
      set {
        _hasBits0 |= 33554432;
        sendForexDataInCompatibilityMode_ = value;
      }
    }
    /// <summary>Gets whether the "sendForexDataInCompatibilityMode" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasSendForexDataInCompatibilityMode {
      get { return (_hasBits0 & 33554432) != 0; }
    }
    /// <summary>Clears the value of the "sendForexDataInCompatibilityMode" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearSendForexDataInCompatibilityMode() {
      _hasBits0 &= ~33554432;
    }

    /// <summary>Field number for the "maintainAndResubmitOrdersOnReconnect" field.</summary>
    public const int MaintainAndResubmitOrdersOnReconnectFieldNumber = 31;
    private static readonly bool MaintainAndResubmitOrdersOnReconnectDefaultValue = false;
    private bool maintainAndResubmitOrdersOnReconnect_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool MaintainAndResubmitOrdersOnReconnect {
      // Bit 26 (value 67108864) for field 31. Its tag, 248, is the last one whose second wire byte
      // is 1.
      get { if ((_hasBits0 & 67108864) != 0) { return maintainAndResubmitOrdersOnReconnect_; } else { return MaintainAndResubmitOrdersOnReconnectDefaultValue; } }
      set {
        _hasBits0 |= 67108864;
        maintainAndResubmitOrdersOnReconnect_ = value;
      }
    }
    /// <summary>Gets whether the "maintainAndResubmitOrdersOnReconnect" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasMaintainAndResubmitOrdersOnReconnect {
      get { return (_hasBits0 & 67108864) != 0; }
    }
    /// <summary>Clears the value of the "maintainAndResubmitOrdersOnReconnect" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearMaintainAndResubmitOrdersOnReconnect() {
      _hasBits0 &= ~67108864;
    }

    /// <summary>Field number for the "historicalDataMaxSize" field.</summary>
    public const int HistoricalDataMaxSizeFieldNumber = 32;
    private static readonly int HistoricalDataMaxSizeDefaultValue = 0;
    private int historicalDataMaxSize_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public int HistoricalDataMaxSize {
      // Bit 27 (value 134217728) for field 32, the last int field; its tag 256 needs the two bytes
      // 128 and 2.
      get { if ((_hasBits0 & 134217728) != 0) { return historicalDataMaxSize_; } else { return HistoricalDataMaxSizeDefaultValue; } }
      set {
        _hasBits0 |= 134217728;
        historicalDataMaxSize_ = value;
      }
    }
    /// <summary>Gets whether the "historicalDataMaxSize" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasHistoricalDataMaxSize {
      get { return (_hasBits0 & 134217728) != 0; }
    }
    /// <summary>Clears the value of the "historicalDataMaxSize" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearHistoricalDataMaxSize() {
      _hasBits0 &= ~134217728;
    }

    /// <summary>Field number for the "autoReportNettingEventContractTrades" field.</summary>
    public const int AutoReportNettingEventContractTradesFieldNumber = 33;
    private static readonly bool AutoReportNettingEventContractTradesDefaultValue = false;
    private bool autoReportNettingEventContractTrades_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool AutoReportNettingEventContractTrades {
      // Bit 28 (value 268435456) for field 33; tag 264 is written as 136, 2.
      get { if ((_hasBits0 & 268435456) != 0) { return autoReportNettingEventContractTrades_; } else { return AutoReportNettingEventContractTradesDefaultValue; } }
      set {
        _hasBits0 |= 268435456;
        autoReportNettingEventContractTrades_ = value;
      }
    }
    /// <summary>Gets whether the "autoReportNettingEventContractTrades" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasAutoReportNettingEventContractTrades {
      get { return (_hasBits0 & 268435456) != 0; }
    }
    /// <summary>Clears the value of the "autoReportNettingEventContractTrades" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearAutoReportNettingEventContractTrades() {
      _hasBits0 &= ~268435456;
    }

    /// <summary>Field number for the "optionExerciseRequestType" field.</summary>
    public const int OptionExerciseRequestTypeFieldNumber = 34;
    private static readonly string OptionExerciseRequestTypeDefaultValue = "";
    private string optionExerciseRequestType_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public string OptionExerciseRequestType {
      // Field 34 is the fifth and last string field; when absent it reads as empty.
      get { return optionExerciseRequestType_ ?? OptionExerciseRequestTypeDefaultValue; }
      set {
        optionExerciseRequestType_ = pb::ProtoPreconditions.CheckNotNull(value, "value");
      }
    }
    /// <summary>Gets whether the "optionExerciseRequestType" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasOptionExerciseRequestType {
      get { return optionExerciseRequestType_ != null; }
    }
    /// <summary>Clears the value of the "optionExerciseRequestType" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearOptionExerciseRequestType() {
      optionExerciseRequestType_ = null;
    }

    /// <summary>Field number for the "allowLocalhostOnly" field.</summary>
    public const int AllowLocalhostOnlyFieldNumber = 35;
    private static readonly bool AllowLocalhostOnlyDefaultValue = false;
    private bool allowLocalhostOnly_;
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool AllowLocalhostOnly {
      // Bit 29 (value 536870912) is the highest bit in use: 35 − 1 = 34, minus the five string
      // fields.
      get { if ((_hasBits0 & 536870912) != 0) { return allowLocalhostOnly_; } else { return AllowLocalhostOnlyDefaultValue; } }
      set {
        _hasBits0 |= 536870912;
        allowLocalhostOnly_ = value;
      }
    }
    /// <summary>Gets whether the "allowLocalhostOnly" field is set</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasAllowLocalhostOnly {
      get { return (_hasBits0 & 536870912) != 0; }
    }
    /// <summary>Clears the value of the "allowLocalhostOnly" field</summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearAllowLocalhostOnly() {
      _hasBits0 &= ~536870912;
    }

    /// <summary>Field number for the "trustedIPs" field.</summary>
    public const int TrustedIPsFieldNumber = 36;
    /// <summary>
    /// Codec for the repeated strings. 290 is the tag for field 36 with the length-delimited wire
    /// type (36 × 8 + 2), and the same codec writes, sizes and reads the entries.
    /// </summary>
    private static readonly pb::FieldCodec<string> _repeated_trustedIPs_codec
        = pb::FieldCodec.ForString(290);
    /// <summary>
    /// The list is created once and, being readonly, is never replaced, so references handed out by
    /// TrustedIPs stay valid. It has no presence flag, and an empty list writes nothing.
    /// </summary>
    private readonly pbc::RepeatedField<string> trustedIPs_ = new pbc::RepeatedField<string>();
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public pbc::RepeatedField<string> TrustedIPs {
      // There is no setter: callers add, remove or clear entries on the returned list, and
      // MergeFrom appends to it.
      get { return trustedIPs_; }
    }

    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public override bool Equals(object other) {
      // An object that is not an ApiSettingsConfig, and null itself, become null through the as
      // cast and so compare unequal.
      return Equals(other as ApiSettingsConfig);
    }

    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool Equals(ApiSettingsConfig other) {
      // An instance is never equal to null.
      if (ReferenceEquals(other, null)) {
        return false;
      }
      // Comparing an instance with itself returns at once without walking the fields.
      if (ReferenceEquals(other, this)) {
        return true;
      }
      // Comparisons go through the getters, so presence is ignored: a message with ReadOnlyApi
      // explicitly false equals one where it was never set, although only the first writes the
      // field.
      if (ReadOnlyApi != other.ReadOnlyApi) return false;
      if (TotalQuantityForMutualFunds != other.TotalQuantityForMutualFunds) return false;
      if (DownloadOpenOrdersOnConnection != other.DownloadOpenOrdersOnConnection) return false;
      if (IncludeVirtualFxPositions != other.IncludeVirtualFxPositions) return false;
      if (PrepareDailyPnL != other.PrepareDailyPnL) return false;
      if (SendStatusUpdatesForVolatilityOrders != other.SendStatusUpdatesForVolatilityOrders) return false;
      // String fields compare by value with the default filled in, so an absent EncodeApiMessages
      // equals one set to the empty string.
      if (EncodeApiMessages != other.EncodeApiMessages) return false;
      if (SocketPort != other.SocketPort) return false;
      if (UseNegativeAutoRange != other.UseNegativeAutoRange) return false;
      if (CreateApiMessageLogFile != other.CreateApiMessageLogFile) return false;
      if (IncludeMarketDataInLogFile != other.IncludeMarketDataInLogFile) return false;
      if (ExposeTradingScheduleToApi != other.ExposeTradingScheduleToApi) return false;
      if (SplitInsuredDepositFromCashBalance != other.SplitInsuredDepositFromCashBalance) return false;
      if (SendZeroPositionsForTodayOnly != other.SendZeroPositionsForTodayOnly) return false;
      if (LetApiAccountRequestsSwitchSubscription != other.LetApiAccountRequestsSwitchSubscription) return false;
      if (UseAccountGroupsWithAllocationMethods != other.UseAccountGroupsWithAllocationMethods) return false;
      if (LoggingLevel != other.LoggingLevel) return false;
      if (MasterClientId != other.MasterClientId) return false;
      if (BulkDataTimeout != other.BulkDataTimeout) return false;
      if (ComponentExchSeparator != other.ComponentExchSeparator) return false;
      if (ShowForexDataIn110Pips != other.ShowForexDataIn110Pips) return false;
      if (AllowForexTradingIn110Pips != other.AllowForexTradingIn110Pips) return false;
      if (RoundAccountValuesToNearestWholeNumber != other.RoundAccountValuesToNearestWholeNumber) return false;
      if (SendMarketDataInLotsForUsStocks != other.SendMarketDataInLotsForUsStocks) return false;
      if (ShowAdvancedOrderRejectInUi != other.ShowAdvancedOrderRejectInUi) return false;
      if (RejectMessagesAboveMaxRate != other.RejectMessagesAboveMaxRate) return false;
      if (MaintainConnectionOnIncorrectFields != other.MaintainConnectionOnIncorrectFields) return false;
      if (CompatibilityModeNasdaqStocks != other.CompatibilityModeNasdaqStocks) return false;
      if (SendInstrumentTimezone != other.SendInstrumentTimezone) return false;
      if (SendForexDataInCompatibilityMode != other.SendForexDataInCompatibilityMode) return false;
      if (MaintainAndResubmitOrdersOnReconnect != other.MaintainAndResubmitOrdersOnReconnect) return false;
      if (HistoricalDataMaxSize != other.HistoricalDataMaxSize) return false;
      if (AutoReportNettingEventContractTrades != other.AutoReportNettingEventContractTrades) return false;
      if (OptionExerciseRequestType != other.OptionExerciseRequestType) return false;
      if (AllowLocalhostOnly != other.AllowLocalhostOnly) return false;
      // The lists must hold the same strings in the same order; a different order or an extra
      // duplicate makes the messages unequal.
      if(!trustedIPs_.Equals(other.trustedIPs_)) return false;
      // The static object.Equals treats two null sets as equal, and a null set as unequal to a
      // non-null one, before comparing contents.
      return Equals(_unknownFields, other._unknownFields);
    }

    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public override int GetHashCode() {
      // Starts at 1 and XORs in the hash of each present field; XOR is order-independent, so the
      // sequence of these steps does not change the result.
      int hash = 1;
      // Only present fields contribute. For bools, true contributes 1 and false contributes 0, so
      // with ReadOnlyApi set to true the running value goes from 1 to 0 at this step.
      if (HasReadOnlyApi) hash ^= ReadOnlyApi.GetHashCode();
      if (HasTotalQuantityForMutualFunds) hash ^= TotalQuantityForMutualFunds.GetHashCode();
      if (HasDownloadOpenOrdersOnConnection) hash ^= DownloadOpenOrdersOnConnection.GetHashCode();
      if (HasIncludeVirtualFxPositions) hash ^= IncludeVirtualFxPositions.GetHashCode();
      if (HasPrepareDailyPnL) hash ^= PrepareDailyPnL.GetHashCode();
      if (HasSendStatusUpdatesForVolatilityOrders) hash ^= SendStatusUpdatesForVolatilityOrders.GetHashCode();
      if (HasEncodeApiMessages) hash ^= EncodeApiMessages.GetHashCode();
      // Int fields contribute their own value as the hash; for example, SocketPort set to 300 XORs
      // in 300.
      if (HasSocketPort) hash ^= SocketPort.GetHashCode();
      if (HasUseNegativeAutoRange) hash ^= UseNegativeAutoRange.GetHashCode();
      if (HasCreateApiMessageLogFile) hash ^= CreateApiMessageLogFile.GetHashCode();
      if (HasIncludeMarketDataInLogFile) hash ^= IncludeMarketDataInLogFile.GetHashCode();
      if (HasExposeTradingScheduleToApi) hash ^= ExposeTradingScheduleToApi.GetHashCode();
      if (HasSplitInsuredDepositFromCashBalance) hash ^= SplitInsuredDepositFromCashBalance.GetHashCode();
      if (HasSendZeroPositionsForTodayOnly) hash ^= SendZeroPositionsForTodayOnly.GetHashCode();
      if (HasLetApiAccountRequestsSwitchSubscription) hash ^= LetApiAccountRequestsSwitchSubscription.GetHashCode();
      if (HasUseAccountGroupsWithAllocationMethods) hash ^= UseAccountGroupsWithAllocationMethods.GetHashCode();
      if (HasLoggingLevel) hash ^= LoggingLevel.GetHashCode();
      if (HasMasterClientId) hash ^= MasterClientId.GetHashCode();
      if (HasBulkDataTimeout) hash ^= BulkDataTimeout.GetHashCode();
      if (HasComponentExchSeparator) hash ^= ComponentExchSeparator.GetHashCode();
      if (HasShowForexDataIn110Pips) hash ^= ShowForexDataIn110Pips.GetHashCode();
      if (HasAllowForexTradingIn110Pips) hash ^= AllowForexTradingIn110Pips.GetHashCode();
      if (HasRoundAccountValuesToNearestWholeNumber) hash ^= RoundAccountValuesToNearestWholeNumber.GetHashCode();
      if (HasSendMarketDataInLotsForUsStocks) hash ^= SendMarketDataInLotsForUsStocks.GetHashCode();
      if (HasShowAdvancedOrderRejectInUi) hash ^= ShowAdvancedOrderRejectInUi.GetHashCode();
      if (HasRejectMessagesAboveMaxRate) hash ^= RejectMessagesAboveMaxRate.GetHashCode();
      if (HasMaintainConnectionOnIncorrectFields) hash ^= MaintainConnectionOnIncorrectFields.GetHashCode();
      if (HasCompatibilityModeNasdaqStocks) hash ^= CompatibilityModeNasdaqStocks.GetHashCode();
      if (HasSendInstrumentTimezone) hash ^= SendInstrumentTimezone.GetHashCode();
      if (HasSendForexDataInCompatibilityMode) hash ^= SendForexDataInCompatibilityMode.GetHashCode();
      if (HasMaintainAndResubmitOrdersOnReconnect) hash ^= MaintainAndResubmitOrdersOnReconnect.GetHashCode();
      if (HasHistoricalDataMaxSize) hash ^= HistoricalDataMaxSize.GetHashCode();
      if (HasAutoReportNettingEventContractTrades) hash ^= AutoReportNettingEventContractTrades.GetHashCode();
      if (HasOptionExerciseRequestType) hash ^= OptionExerciseRequestType.GetHashCode();
      if (HasAllowLocalhostOnly) hash ^= AllowLocalhostOnly.GetHashCode();
      // The list contributes whether or not it has entries, since it has no presence flag.
      hash ^= trustedIPs_.GetHashCode();
      // Unknown fields affect the hash only when some were kept.
      if (_unknownFields != null) {
        hash ^= _unknownFields.GetHashCode();
      }
      return hash;
    }

    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public override string ToString() {
      // Produces the JSON diagnostic text from the message descriptor; this is also what the
      // debugger shows, through the attribute on the class.
      return pb::JsonFormatter.ToDiagnosticString(this);
    }

    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void WriteTo(pb::CodedOutputStream output) {
      // Hands the message to the output stream, which calls back into InternalWriteTo through
      // IBufferMessage.
      output.WriteRawMessage(this);
    }

    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    void pb::IBufferMessage.InternalWriteTo(ref pb::WriteContext output) {
      // Present fields are written as a tag and then a value, in ascending field-number order, and
      // absent fields produce no bytes. For field 1 the tag is 1 × 8 + 0 = 8, where 0 marks a
      // varint.
      if (HasReadOnlyApi) {
        output.WriteRawTag(8);
        // WriteBool emits a single varint byte: 1 for true and 0 for false.
        output.WriteBool(ReadOnlyApi);
      }
      if (HasTotalQuantityForMutualFunds) {
        output.WriteRawTag(16);
        output.WriteBool(TotalQuantityForMutualFunds);
      }
      if (HasDownloadOpenOrdersOnConnection) {
        output.WriteRawTag(24);
        output.WriteBool(DownloadOpenOrdersOnConnection);
      }
      if (HasIncludeVirtualFxPositions) {
        output.WriteRawTag(32);
        output.WriteBool(IncludeVirtualFxPositions);
      }
      if (HasPrepareDailyPnL) {
        output.WriteRawTag(40);
        output.WriteBool(PrepareDailyPnL);
      }
      if (HasSendStatusUpdatesForVolatilityOrders) {
        output.WriteRawTag(48);
        output.WriteBool(SendStatusUpdatesForVolatilityOrders);
      }
      // Tag 58 is 7 × 8 + 2, where 2 marks a length-delimited value; WriteString writes the UTF-8
      // byte count and then the bytes.
      if (HasEncodeApiMessages) {
        output.WriteRawTag(58);
        output.WriteString(EncodeApiMessages);
      }
      if (HasSocketPort) {
        output.WriteRawTag(64);
        // The int is written as a varint; for example, 300 becomes the two bytes 172, 2.
        output.WriteInt32(SocketPort);
      }
      if (HasUseNegativeAutoRange) {
        output.WriteRawTag(72);
        output.WriteBool(UseNegativeAutoRange);
      }
      if (HasCreateApiMessageLogFile) {
        output.WriteRawTag(80);
        output.WriteBool(CreateApiMessageLogFile);
      }
      if (HasIncludeMarketDataInLogFile) {
        output.WriteRawTag(88);
        output.WriteBool(IncludeMarketDataInLogFile);
      }
      if (HasExposeTradingScheduleToApi) {
        output.WriteRawTag(96);
        output.WriteBool(ExposeTradingScheduleToApi);
      }
      if (HasSplitInsuredDepositFromCashBalance) {
        output.WriteRawTag(104);
        output.WriteBool(SplitInsuredDepositFromCashBalance);
      }
      if (HasSendZeroPositionsForTodayOnly) {
        output.WriteRawTag(112);
        output.WriteBool(SendZeroPositionsForTodayOnly);
      }
      if (HasLetApiAccountRequestsSwitchSubscription) {
        output.WriteRawTag(120);
        output.WriteBool(LetApiAccountRequestsSwitchSubscription);
      }
      if (HasUseAccountGroupsWithAllocationMethods) {
        // From field 16 on, the tag exceeds 127 and needs two varint bytes: 16 × 8 = 128 is
        // written as 128, 1.
        output.WriteRawTag(128, 1);
        output.WriteBool(UseAccountGroupsWithAllocationMethods);
      }
      if (HasLoggingLevel) {
        // 138 = 17 × 8 + 2 is a length-delimited tag for field 17, written as 138, 1.
        output.WriteRawTag(138, 1);
        output.WriteString(LoggingLevel);
      }
      if (HasMasterClientId) {
        output.WriteRawTag(144, 1);
        output.WriteInt32(MasterClientId);
      }
      if (HasBulkDataTimeout) {
        output.WriteRawTag(152, 1);
        output.WriteInt32(BulkDataTimeout);
      }
      if (HasComponentExchSeparator) {
        output.WriteRawTag(162, 1);
        output.WriteString(ComponentExchSeparator);
      }
      if (HasShowForexDataIn110Pips) {
        output.WriteRawTag(168, 1);
        output.WriteBool(ShowForexDataIn110Pips);
      }
      if (HasAllowForexTradingIn110Pips) {
        output.WriteRawTag(176, 1);
        output.WriteBool(AllowForexTradingIn110Pips);
      }
      if (HasRoundAccountValuesToNearestWholeNumber) {
        output.WriteRawTag(184, 1);
        output.WriteBool(RoundAccountValuesToNearestWholeNumber);
      }
      if (HasSendMarketDataInLotsForUsStocks) {
        output.WriteRawTag(192, 1);
        output.WriteBool(SendMarketDataInLotsForUsStocks);
      }
      if (HasShowAdvancedOrderRejectInUi) {
        output.WriteRawTag(200, 1);
        output.WriteBool(ShowAdvancedOrderRejectInUi);
      }
      if (HasRejectMessagesAboveMaxRate) {
        output.WriteRawTag(208, 1);
        output.WriteBool(RejectMessagesAboveMaxRate);
      }
      if (HasMaintainConnectionOnIncorrectFields) {
        output.WriteRawTag(216, 1);
        output.WriteBool(MaintainConnectionOnIncorrectFields);
      }
      if (HasCompatibilityModeNasdaqStocks) {
        output.WriteRawTag(224, 1);
        output.WriteBool(CompatibilityModeNasdaqStocks);
      }
      if (HasSendInstrumentTimezone) {
        output.WriteRawTag(234, 1);
        output.WriteString(SendInstrumentTimezone);
      }
      if (HasSendForexDataInCompatibilityMode) {
        output.WriteRawTag(240, 1);
        output.WriteBool(SendForexDataInCompatibilityMode);
      }
      if (HasMaintainAndResubmitOrdersOnReconnect) {
        output.WriteRawTag(248, 1);
        output.WriteBool(MaintainAndResubmitOrdersOnReconnect);
      }
      if (HasHistoricalDataMaxSize) {
        // Field 32 gives tag 256, which is 128, 2 in varint form.
        output.WriteRawTag(128, 2);
        output.WriteInt32(HistoricalDataMaxSize);
      }
      if (HasAutoReportNettingEventContractTrades) {
        output.WriteRawTag(136, 2);
        output.WriteBool(AutoReportNettingEventContractTrades);
      }
      if (HasOptionExerciseRequestType) {
        // Field 34 is a string, so its tag is 34 × 8 + 2 = 274, written as 146, 2.
        output.WriteRawTag(146, 2);
        output.WriteString(OptionExerciseRequestType);
      }
      if (HasAllowLocalhostOnly) {
        // Tag 280 for field 35 is written as 152, 2.
        output.WriteRawTag(152, 2);
        output.WriteBool(AllowLocalhostOnly);
      }
      // Each list entry is written with tag 290 (bytes 162, 2) and its length-prefixed text; an
      // empty list adds nothing.
      trustedIPs_.WriteTo(ref output, _repeated_trustedIPs_codec);
      // Unknown fields go last, so a parsed-then-written message keeps them, though after the
      // known fields rather than at their original position.
      if (_unknownFields != null) {
        _unknownFields.WriteTo(ref output);
      }
    }

    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public int CalculateSize() {
      // Must total exactly the bytes InternalWriteTo emits, field for field, because the library
      // relies on this count when sizing output and length prefixes. A change to one method needs
      // the matching change in the other.
      int size = 0;
      if (HasReadOnlyApi) {
        // One byte for tag 8 and one byte for the bool value, whichever value it holds.
        size += 1 + 1;
      }
      if (HasTotalQuantityForMutualFunds) {
        size += 1 + 1;
      }
      if (HasDownloadOpenOrdersOnConnection) {
        size += 1 + 1;
      }
      if (HasIncludeVirtualFxPositions) {
        size += 1 + 1;
      }
      if (HasPrepareDailyPnL) {
        size += 1 + 1;
      }
      if (HasSendStatusUpdatesForVolatilityOrders) {
        size += 1 + 1;
      }
      if (HasEncodeApiMessages) {
        // One tag byte plus the string's encoded size, which includes its length prefix; for
        // example, "abc" gives 1 + (1 + 3) = 5.
        size += 1 + pb::CodedOutputStream.ComputeStringSize(EncodeApiMessages);
      }
      if (HasSocketPort) {
        // ComputeInt32Size gives 1 to 5 bytes for non-negative values and 10 for negative ones;
        // for example, 300 gives 1 + 2 = 3.
        size += 1 + pb::CodedOutputStream.ComputeInt32Size(SocketPort);
      }
      if (HasUseNegativeAutoRange) {
        size += 1 + 1;
      }
      if (HasCreateApiMessageLogFile) {
        size += 1 + 1;
      }
      if (HasIncludeMarketDataInLogFile) {
        size += 1 + 1;
      }
      if (HasExposeTradingScheduleToApi) {
        size += 1 + 1;
      }
      if (HasSplitInsuredDepositFromCashBalance) {
        size += 1 + 1;
      }
      if (HasSendZeroPositionsForTodayOnly) {
        size += 1 + 1;
      }
      if (HasLetApiAccountRequestsSwitchSubscription) {
        size += 1 + 1;
      }
      if (HasUseAccountGroupsWithAllocationMethods) {
        // Two tag bytes from field 16 onward, matching the two-byte tags in InternalWriteTo.
        size += 2 + 1;
      }
      if (HasLoggingLevel) {
        size += 2 + pb::CodedOutputStream.ComputeStringSize(LoggingLevel);
      }
      if (HasMasterClientId) {
        // Presence, not value, decides the cost: MasterClientId set to 0 still costs 2 + 1 = 3
        // bytes.
        size += 2 + pb::CodedOutputStream.ComputeInt32Size(MasterClientId);
      }
      if (HasBulkDataTimeout) {
        size += 2 + pb::CodedOutputStream.ComputeInt32Size(BulkDataTimeout);
      }
      if (HasComponentExchSeparator) {
        size += 2 + pb::CodedOutputStream.ComputeStringSize(ComponentExchSeparator);
      }
      if (HasShowForexDataIn110Pips) {
        size += 2 + 1;
      }
      if (HasAllowForexTradingIn110Pips) {
        size += 2 + 1;
      }
      if (HasRoundAccountValuesToNearestWholeNumber) {
        size += 2 + 1;
      }
      if (HasSendMarketDataInLotsForUsStocks) {
        size += 2 + 1;
      }
      if (HasShowAdvancedOrderRejectInUi) {
        size += 2 + 1;
      }
      if (HasRejectMessagesAboveMaxRate) {
        size += 2 + 1;
      }
      if (HasMaintainConnectionOnIncorrectFields) {
        size += 2 + 1;
      }
      if (HasCompatibilityModeNasdaqStocks) {
        size += 2 + 1;
      }
      if (HasSendInstrumentTimezone) {
        size += 2 + pb::CodedOutputStream.ComputeStringSize(SendInstrumentTimezone);
      }
      if (HasSendForexDataInCompatibilityMode) {
        size += 2 + 1;
      }
      if (HasMaintainAndResubmitOrdersOnReconnect) {
        size += 2 + 1;
      }
      if (HasHistoricalDataMaxSize) {
        size += 2 + pb::CodedOutputStream.ComputeInt32Size(HistoricalDataMaxSize);
      }
      if (HasAutoReportNettingEventContractTrades) {
        size += 2 + 1;
      }
      if (HasOptionExerciseRequestType) {
        size += 2 + pb::CodedOutputStream.ComputeStringSize(OptionExerciseRequestType);
      }
      if (HasAllowLocalhostOnly) {
        // Field 35 costs two tag bytes plus one value byte.
        size += 2 + 1;
      }
      // Adds the two-byte tag plus the length-prefixed string for each entry; entries "a" and "bc"
      // give (2 + 1 + 1) + (2 + 1 + 2) = 9.
      size += trustedIPs_.CalculateSize(_repeated_trustedIPs_codec);
      if (_unknownFields != null) {
        size += _unknownFields.CalculateSize();
      }
      return size;
    }

    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void MergeFrom(ApiSettingsConfig other) {
      // A null source is ignored and leaves this message unchanged.
      if (other == null) {
        return;
      }
      // Only fields present in the source overwrite fields here; an absent source field, even with
      // a stale backing value, leaves the value here alone. Each assignment goes through the
      // setter, so it also turns on the presence bit here.
      if (other.HasReadOnlyApi) {
        ReadOnlyApi = other.ReadOnlyApi;
      }
      if (other.HasTotalQuantityForMutualFunds) {
        TotalQuantityForMutualFunds = other.TotalQuantityForMutualFunds;
      }
      if (other.HasDownloadOpenOrdersOnConnection) {
        DownloadOpenOrdersOnConnection = other.DownloadOpenOrdersOnConnection;
      }
      if (other.HasIncludeVirtualFxPositions) {
        IncludeVirtualFxPositions = other.IncludeVirtualFxPositions;
      }
      if (other.HasPrepareDailyPnL) {
        PrepareDailyPnL = other.PrepareDailyPnL;
      }
      if (other.HasSendStatusUpdatesForVolatilityOrders) {
        SendStatusUpdatesForVolatilityOrders = other.SendStatusUpdatesForVolatilityOrders;
      }
      if (other.HasEncodeApiMessages) {
        // A string is copied when it is non-null in the source, so an explicitly empty string
        // there does overwrite a non-empty one here.
        EncodeApiMessages = other.EncodeApiMessages;
      }
      if (other.HasSocketPort) {
        SocketPort = other.SocketPort;
      }
      if (other.HasUseNegativeAutoRange) {
        UseNegativeAutoRange = other.UseNegativeAutoRange;
      }
      if (other.HasCreateApiMessageLogFile) {
        CreateApiMessageLogFile = other.CreateApiMessageLogFile;
      }
      if (other.HasIncludeMarketDataInLogFile) {
        IncludeMarketDataInLogFile = other.IncludeMarketDataInLogFile;
      }
      if (other.HasExposeTradingScheduleToApi) {
        ExposeTradingScheduleToApi = other.ExposeTradingScheduleToApi;
      }
      if (other.HasSplitInsuredDepositFromCashBalance) {
        SplitInsuredDepositFromCashBalance = other.SplitInsuredDepositFromCashBalance;
      }
      if (other.HasSendZeroPositionsForTodayOnly) {
        SendZeroPositionsForTodayOnly = other.SendZeroPositionsForTodayOnly;
      }
      if (other.HasLetApiAccountRequestsSwitchSubscription) {
        LetApiAccountRequestsSwitchSubscription = other.LetApiAccountRequestsSwitchSubscription;
      }
      if (other.HasUseAccountGroupsWithAllocationMethods) {
        UseAccountGroupsWithAllocationMethods = other.UseAccountGroupsWithAllocationMethods;
      }
      if (other.HasLoggingLevel) {
        LoggingLevel = other.LoggingLevel;
      }
      if (other.HasMasterClientId) {
        MasterClientId = other.MasterClientId;
      }
      if (other.HasBulkDataTimeout) {
        BulkDataTimeout = other.BulkDataTimeout;
      }
      if (other.HasComponentExchSeparator) {
        ComponentExchSeparator = other.ComponentExchSeparator;
      }
      if (other.HasShowForexDataIn110Pips) {
        ShowForexDataIn110Pips = other.ShowForexDataIn110Pips;
      }
      if (other.HasAllowForexTradingIn110Pips) {
        AllowForexTradingIn110Pips = other.AllowForexTradingIn110Pips;
      }
      if (other.HasRoundAccountValuesToNearestWholeNumber) {
        RoundAccountValuesToNearestWholeNumber = other.RoundAccountValuesToNearestWholeNumber;
      }
      if (other.HasSendMarketDataInLotsForUsStocks) {
        SendMarketDataInLotsForUsStocks = other.SendMarketDataInLotsForUsStocks;
      }
      if (other.HasShowAdvancedOrderRejectInUi) {
        ShowAdvancedOrderRejectInUi = other.ShowAdvancedOrderRejectInUi;
      }
      if (other.HasRejectMessagesAboveMaxRate) {
        RejectMessagesAboveMaxRate = other.RejectMessagesAboveMaxRate;
      }
      if (other.HasMaintainConnectionOnIncorrectFields) {
        MaintainConnectionOnIncorrectFields = other.MaintainConnectionOnIncorrectFields;
      }
      if (other.HasCompatibilityModeNasdaqStocks) {
        CompatibilityModeNasdaqStocks = other.CompatibilityModeNasdaqStocks;
      }
      if (other.HasSendInstrumentTimezone) {
        SendInstrumentTimezone = other.SendInstrumentTimezone;
      }
      if (other.HasSendForexDataInCompatibilityMode) {
        SendForexDataInCompatibilityMode = other.SendForexDataInCompatibilityMode;
      }
      if (other.HasMaintainAndResubmitOrdersOnReconnect) {
        MaintainAndResubmitOrdersOnReconnect = other.MaintainAndResubmitOrdersOnReconnect;
      }
      if (other.HasHistoricalDataMaxSize) {
        HistoricalDataMaxSize = other.HistoricalDataMaxSize;
      }
      if (other.HasAutoReportNettingEventContractTrades) {
        AutoReportNettingEventContractTrades = other.AutoReportNettingEventContractTrades;
      }
      if (other.HasOptionExerciseRequestType) {
        OptionExerciseRequestType = other.OptionExerciseRequestType;
      }
      if (other.HasAllowLocalhostOnly) {
        AllowLocalhostOnly = other.AllowLocalhostOnly;
      }
      // The list is appended to, not replaced: merging a source holding [x] into a target holding
      // [x] leaves [x, x].
      trustedIPs_.Add(other.trustedIPs_);
      // The static helper takes the current set, which may be null, and returns the combined set,
      // which then replaces the field.
      _unknownFields = pb::UnknownFieldSet.MergeFrom(_unknownFields, other._unknownFields);
    }

    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void MergeFrom(pb::CodedInputStream input) {
      // Reads from the stream into this instance on top of what it already holds; the stream calls
      // back into InternalMergeFrom.
      input.ReadRawMessage(this);
    }

    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    void pb::IBufferMessage.InternalMergeFrom(ref pb::ParseContext input) {
      uint tag;
      // ReadTag returns 0 when the input or the current length limit runs out, which ends the
      // loop.
      while ((tag = input.ReadTag()) != 0) {
      // The low three bits of a tag are its wire type, and type 4 closes a group, so this message
      // stops reading and returns.
      if ((tag & 7) == 4) {
        // Abort on any end group tag.
        return;
      }
      switch(tag) {
          default:
            // A tag not listed below is read according to its wire type and kept in _unknownFields
            // instead of failing. This includes a known field number arriving with a different
            // wire type; for example, field 1 sent length-delimited arrives as tag 10.
            _unknownFields = pb::UnknownFieldSet.MergeFieldFrom(_unknownFields, ref input);
            break;
          // Cases hold full decoded tag values, so field 1 as a varint is 8. When a field appears
          // twice, the later value wins because the setter simply overwrites.
          case 8: {
            ReadOnlyApi = input.ReadBool();
            break;
          }
          case 16: {
            TotalQuantityForMutualFunds = input.ReadBool();
            break;
          }
          case 24: {
            DownloadOpenOrdersOnConnection = input.ReadBool();
            break;
          }
          case 32: {
            IncludeVirtualFxPositions = input.ReadBool();
            break;
          }
          case 40: {
            PrepareDailyPnL = input.ReadBool();
            break;
          }
          case 48: {
            SendStatusUpdatesForVolatilityOrders = input.ReadBool();
            break;
          }
          // 58 is field 7, length-delimited. The string is read as UTF-8 and stored through the
          // setter, which makes the field present even when empty.
          case 58: {
            EncodeApiMessages = input.ReadString();
            break;
          }
          case 64: {
            SocketPort = input.ReadInt32();
            break;
          }
          case 72: {
            UseNegativeAutoRange = input.ReadBool();
            break;
          }
          case 80: {
            CreateApiMessageLogFile = input.ReadBool();
            break;
          }
          case 88: {
            IncludeMarketDataInLogFile = input.ReadBool();
            break;
          }
          case 96: {
            ExposeTradingScheduleToApi = input.ReadBool();
            break;
          }
          case 104: {
            SplitInsuredDepositFromCashBalance = input.ReadBool();
            break;
          }
          case 112: {
            SendZeroPositionsForTodayOnly = input.ReadBool();
            break;
          }
          case 120: {
            LetApiAccountRequestsSwitchSubscription = input.ReadBool();
            break;
          }
          // The wire bytes 128, 1 decode to the single value 128 here, which is why case labels
          // past 127 differ from the bytes InternalWriteTo passes to WriteRawTag.
          case 128: {
            UseAccountGroupsWithAllocationMethods = input.ReadBool();
            break;
          }
          case 138: {
            LoggingLevel = input.ReadString();
            break;
          }
          case 144: {
            MasterClientId = input.ReadInt32();
            break;
          }
          case 152: {
            BulkDataTimeout = input.ReadInt32();
            break;
          }
          case 162: {
            ComponentExchSeparator = input.ReadString();
            break;
          }
          case 168: {
            ShowForexDataIn110Pips = input.ReadBool();
            break;
          }
          case 176: {
            AllowForexTradingIn110Pips = input.ReadBool();
            break;
          }
          case 184: {
            RoundAccountValuesToNearestWholeNumber = input.ReadBool();
            break;
          }
          case 192: {
            SendMarketDataInLotsForUsStocks = input.ReadBool();
            break;
          }
          case 200: {
            ShowAdvancedOrderRejectInUi = input.ReadBool();
            break;
          }
          case 208: {
            RejectMessagesAboveMaxRate = input.ReadBool();
            break;
          }
          case 216: {
            MaintainConnectionOnIncorrectFields = input.ReadBool();
            break;
          }
          case 224: {
            CompatibilityModeNasdaqStocks = input.ReadBool();
            break;
          }
          case 234: {
            SendInstrumentTimezone = input.ReadString();
            break;
          }
          case 240: {
            SendForexDataInCompatibilityMode = input.ReadBool();
            break;
          }
          case 248: {
            MaintainAndResubmitOrdersOnReconnect = input.ReadBool();
            break;
          }
          // 256 is field 32, which arrives as the bytes 128, 2.
          case 256: {
            HistoricalDataMaxSize = input.ReadInt32();
            break;
          }
          case 264: {
            AutoReportNettingEventContractTrades = input.ReadBool();
            break;
          }
          case 274: {
            OptionExerciseRequestType = input.ReadString();
            break;
          }
          case 280: {
            AllowLocalhostOnly = input.ReadBool();
            break;
          }
          // Each occurrence of tag 290 appends its string to the list, so entries build up in the
          // order they are read.
          case 290: {
            trustedIPs_.AddEntriesFrom(ref input, _repeated_trustedIPs_codec);
            break;
          }
        }
      }
    }

  }

  #endregion

}

#endregion Designer generated code
