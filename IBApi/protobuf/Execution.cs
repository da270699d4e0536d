/*
 * Holds one execution record as a protocol-buffers message and converts it to and from the binary
 * wire format. Ten numeric and boolean fields track presence through bits in _hasBits0, and the
 * string fields use a null backing value to mean absent. Parsing runs through InternalMergeFrom,
 * which assigns each recognised field through its public setter, so presence is recorded as values
 * arrive. Serialization writes only present fields in ascending field-number order, and
 * CalculateSize must add up exactly the bytes that InternalWriteTo emits. Tags this code does not
 * recognise are kept in _unknownFields and written back out after the known fields.
 */
#pragma warning disable 1591, 0612, 3021, 8981
#region Designer generated code

using pb = global::Google.Protobuf;
using pbc = global::Google.Protobuf.Collections;
using pbr = global::Google.Protobuf.Reflection;
using scg = global::System.Collections.Generic;
namespace IBApi.protobuf {

#region Messages
[global::System.Diagnostics.DebuggerDisplayAttribute("{ToString(),nq}")]
public sealed partial class Execution : pb::IMessage<Execution>
    , pb::IBufferMessage
{
  /// <summary>
  /// A single shared parser whose factory builds a fresh Execution for each parse, so parsed
  /// messages never share state with each other.
  /// </summary>
  private static readonly pb::MessageParser<Execution> _parser = new pb::MessageParser<Execution>(() => new Execution());
  /// <summary>
  /// Holds tags that InternalMergeFrom does not recognise, so a message read and then written again
  /// keeps them. It stays null until the first unknown tag arrives, and Equals, GetHashCode,
  /// CalculateSize and InternalWriteTo each handle that null case.
  /// </summary>
  private pb::UnknownFieldSet _unknownFields;
  /// <summary>
  /// Presence bits for the ten non-string fields: OrderId 1, Price 2, PermId 4, ClientId 8,
  /// IsLiquidation 16, AvgPrice 32, EvMultiplier 64, LastLiquidity 128, IsPriceRevisionPending 256,
  /// OptExerciseOrLapseType 512. The string fields keep no bit here because null marks them absent.
  /// </summary>
  private int _hasBits0;

  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public static pb::MessageParser<Execution> Parser { get { return _parser; } }

  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public static pbr::MessageDescriptor Descriptor {
    // Index 0 picks the first message type declared in the descriptor that ExecutionReflection
    // builds, so it depends on the message order in that descriptor.
    get { return global::IBApi.protobuf.ExecutionReflection.Descriptor.MessageTypes[0]; }
  }

  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  pbr::MessageDescriptor pb::IMessage.Descriptor {
    get { return Descriptor; }
  }

  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public Execution() {
    // If no other part of this partial class gives OnConstruction a body, this call does nothing.
    // Both the parameterless and the copy constructor pass through here.
    OnConstruction();
  }

  partial void OnConstruction();

  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public Execution(Execution other) : this() {
    // Copying the bit mask carries over which fields are present. The backing values below are
    // copied whether or not their bit is set, and a stale value stays hidden because the getters
    // check the bit first.
    _hasBits0 = other._hasBits0;
    orderId_ = other.orderId_;
    execId_ = other.execId_;
    time_ = other.time_;
    acctNumber_ = other.acctNumber_;
    exchange_ = other.exchange_;
    side_ = other.side_;
    shares_ = other.shares_;
    price_ = other.price_;
    permId_ = other.permId_;
    clientId_ = other.clientId_;
    isLiquidation_ = other.isLiquidation_;
    cumQty_ = other.cumQty_;
    avgPrice_ = other.avgPrice_;
    orderRef_ = other.orderRef_;
    evRule_ = other.evRule_;
    evMultiplier_ = other.evMultiplier_;
    modelCode_ = other.modelCode_;
    lastLiquidity_ = other.lastLiquidity_;
    isPriceRevisionPending_ = other.isPriceRevisionPending_;
    submitter_ = other.submitter_;
    optExerciseOrLapseType_ = other.optExerciseOrLapseType_;
    // The unknown-field set is cloned rather than shared, so later merges into the copy do not
    // change the source. The strings above can be shared by reference because .NET strings are
    // immutable.
    _unknownFields = pb::UnknownFieldSet.Clone(other._unknownFields);
  }

  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public Execution Clone() {
    // Gives a copy that can be changed on its own, by way of the copy constructor.
    return new Execution(this);
  }

  /// <summary>Field number for the "orderId" field.</summary>
  public const int OrderIdFieldNumber = 1;
  /// <summary>
  /// Returned by the getter while bit 1 is clear, so an absent OrderId reads as 0.
  /// </summary>
  private readonly static int OrderIdDefaultValue = 0;

  private int orderId_;
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public int OrderId {
    // Reading an absent field gives the default rather than whatever the backing field still holds
    // from before a Clear.
    get { if ((_hasBits0 & 1) != 0) { return orderId_; } else { return OrderIdDefaultValue; } }
    set {
      // The bit is set even when the value equals the default. For example, setting OrderId = 0
      // makes HasOrderId true, and InternalWriteTo then emits tag 8 followed by a single 0 byte.
      _hasBits0 |= 1;
      orderId_ = value;
    }
  }
  /// <summary>Gets whether the "orderId" field is set</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public bool HasOrderId {
    get { return (_hasBits0 & 1) != 0; }
  }
  /// <summary>Clears the value of the "orderId" field</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public void ClearOrderId() {
    // Only the presence bit is cleared; orderId_ keeps its old number, but the getter, Equals and
    // serialization all ignore it.
    _hasBits0 &= ~1;
  }

  /// <summary>Field number for the "execId" field.</summary>
  public const int ExecIdFieldNumber = 2;
  /// <summary>
  /// The string fields return this empty default from their getters while the backing field is
  /// null.
  /// </summary>
  private readonly static string ExecIdDefaultValue = "";

  private string execId_;
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public string ExecId {
    // A null backing field means absent, so this getter returns "" both for an absent field and
    // for one explicitly set to "". HasExecId is the only way to tell the two apart.
    get { return execId_ ?? ExecIdDefaultValue; }
    set {
      // CheckNotNull throws ArgumentNullException for null, so a string field cannot be made
      // absent through the setter; ClearExecId is the only way. Assigning "" marks the field
      // present, and it is then written as tag 18 with a zero length.
      execId_ = pb::ProtoPreconditions.CheckNotNull(value, "value");
    }
  }
  /// <summary>Gets whether the "execId" field is set</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public bool HasExecId {
    get { return execId_ != null; }
  }
  /// <summary>Clears the value of the "execId" field</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public void ClearExecId() {
    // Setting null is the absent marker shared by HasExecId, InternalWriteTo and CalculateSize.
    execId_ = null;
  }

  /// <summary>Field number for the "time" field.</summary>
  public const int TimeFieldNumber = 3;
  private readonly static string TimeDefaultValue = "";

  private string time_;
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public string Time {
    get { return time_ ?? TimeDefaultValue; }
    set {
      time_ = pb::ProtoPreconditions.CheckNotNull(value, "value");
    }
  }
  /// <summary>Gets whether the "time" field is set</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public bool HasTime {
    get { return time_ != null; }
  }
  /// <summary>Clears the value of the "time" field</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public void ClearTime() {
    time_ = null;
  }

  /// <summary>Field number for the "acctNumber" field.</summary>
  public const int AcctNumberFieldNumber = 4;
  private readonly static string AcctNumberDefaultValue = "";

  private string acctNumber_;
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public string AcctNumber {
    get { return acctNumber_ ?? AcctNumberDefaultValue; }
    set {
      acctNumber_ = pb::ProtoPreconditions.CheckNotNull(value, "value");
    }
  }
  /// <summary>Gets whether the "acctNumber" field is set</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public bool HasAcctNumber {
    get { return acctNumber_ != null; }
  }
  /// <summary>Clears the value of the "acctNumber" field</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public void ClearAcctNumber() {
    acctNumber_ = null;
  }

  /// <summary>Field number for the "exchange" field.</summary>
  public const int ExchangeFieldNumber = 5;
  private readonly static string ExchangeDefaultValue = "";

  private string exchange_;
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public string Exchange {
    get { return exchange_ ?? ExchangeDefaultValue; }
    set {
      exchange_ = pb::ProtoPreconditions.CheckNotNull(value, "value");
    }
  }
  /// <summary>Gets whether the "exchange" field is set</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public bool HasExchange {
    get { return exchange_ != null; }
  }
  /// <summary>Clears the value of the "exchange" field</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public void ClearExchange() {
    exchange_ = null;
  }

  /// <summary>Field number for the "side" field.</summary>
  public const int SideFieldNumber = 6;
  private readonly static string SideDefaultValue = "";

  private string side_;
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public string Side {
    get { return side_ ?? SideDefaultValue; }
    set {
      side_ = pb::ProtoPreconditions.CheckNotNull(value, "value");
    }
  }
  /// <summary>Gets whether the "side" field is set</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public bool HasSide {
    get { return side_ != null; }
  }
  /// <summary>Clears the value of the "side" field</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public void ClearSide() {
    side_ = null;
  }

  /// <summary>Field number for the "shares" field.</summary>
  public const int SharesFieldNumber = 7;
  /// <summary>
  /// Shares is carried as text rather than as a number, so any numeric formatting is left to the
  /// code that fills or reads it.
  /// </summary>
  private readonly static string SharesDefaultValue = "";

  private string shares_;
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public string Shares {
    get { return shares_ ?? SharesDefaultValue; }
    set {
      shares_ = pb::ProtoPreconditions.CheckNotNull(value, "value");
    }
  }
  /// <summary>Gets whether the "shares" field is set</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public bool HasShares {
    get { return shares_ != null; }
  }
  /// <summary>Clears the value of the "shares" field</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public void ClearShares() {
    shares_ = null;
  }

  /// <summary>Field number for the "price" field.</summary>
  public const int PriceFieldNumber = 8;
  /// <summary>
  /// Returned while bit 2 is clear.
  /// </summary>
  private readonly static double PriceDefaultValue = 0D;

  private double price_;
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public double Price {
    get { if ((_hasBits0 & 2) != 0) { return price_; } else { return PriceDefaultValue; } }
    set {
      // Bit 2 belongs to Price; a value of 0.0 still counts as present once assigned.
      _hasBits0 |= 2;
      price_ = value;
    }
  }
  /// <summary>Gets whether the "price" field is set</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public bool HasPrice {
    get { return (_hasBits0 & 2) != 0; }
  }
  /// <summary>Clears the value of the "price" field</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public void ClearPrice() {
    _hasBits0 &= ~2;
  }

  /// <summary>Field number for the "permId" field.</summary>
  public const int PermIdFieldNumber = 9;
  /// <summary>
  /// PermId is the only 64-bit integer field here and is read and written with the Int64 varint
  /// routines.
  /// </summary>
  private readonly static long PermIdDefaultValue = 0L;

  private long permId_;
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public long PermId {
    // Uses bit 4.
    get { if ((_hasBits0 & 4) != 0) { return permId_; } else { return PermIdDefaultValue; } }
    set {
      _hasBits0 |= 4;
      permId_ = value;
    }
  }
  /// <summary>Gets whether the "permId" field is set</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public bool HasPermId {
    get { return (_hasBits0 & 4) != 0; }
  }
  /// <summary>Clears the value of the "permId" field</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public void ClearPermId() {
    _hasBits0 &= ~4;
  }

  /// <summary>Field number for the "clientId" field.</summary>
  public const int ClientIdFieldNumber = 10;
  private readonly static int ClientIdDefaultValue = 0;

  private int clientId_;
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public int ClientId {
    // Uses bit 8.
    get { if ((_hasBits0 & 8) != 0) { return clientId_; } else { return ClientIdDefaultValue; } }
    set {
      _hasBits0 |= 8;
      clientId_ = value;
    }
  }
  /// <summary>Gets whether the "clientId" field is set</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public bool HasClientId {
    get { return (_hasBits0 & 8) != 0; }
  }
  /// <summary>Clears the value of the "clientId" field</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public void ClearClientId() {
    _hasBits0 &= ~8;
  }

  /// <summary>Field number for the "isLiquidation" field.</summary>
  public const int IsLiquidationFieldNumber = 11;
  private readonly static bool IsLiquidationDefaultValue = false;

  private bool isLiquidation_;
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public bool IsLiquidation {
    // Uses bit 16. An absent IsLiquidation and one explicitly set to false read the same; only
    // HasIsLiquidation tells them apart.
    get { if ((_hasBits0 & 16) != 0) { return isLiquidation_; } else { return IsLiquidationDefaultValue; } }
    set {
      _hasBits0 |= 16;
      isLiquidation_ = value;
    }
  }
  /// <summary>Gets whether the "isLiquidation" field is set</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public bool HasIsLiquidation {
    get { return (_hasBits0 & 16) != 0; }
  }
  /// <summary>Clears the value of the "isLiquidation" field</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public void ClearIsLiquidation() {
    _hasBits0 &= ~16;
  }

  /// <summary>Field number for the "cumQty" field.</summary>
  public const int CumQtyFieldNumber = 12;
  /// <summary>
  /// CumQty is carried as text rather than as a number, like Shares.
  /// </summary>
  private readonly static string CumQtyDefaultValue = "";

  private string cumQty_;
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public string CumQty {
    get { return cumQty_ ?? CumQtyDefaultValue; }
    set {
      cumQty_ = pb::ProtoPreconditions.CheckNotNull(value, "value");
    }
  }
  /// <summary>Gets whether the "cumQty" field is set</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public bool HasCumQty {
    get { return cumQty_ != null; }
  }
  /// <summary>Clears the value of the "cumQty" field</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public void ClearCumQty() {
    cumQty_ = null;
  }

  /// <summary>Field number for the "avgPrice" field.</summary>
  public const int AvgPriceFieldNumber = 13;
  private readonly static double AvgPriceDefaultValue = 0D;

  private double avgPrice_;
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public double AvgPrice {
    // Uses bit 32.
    get { if ((_hasBits0 & 32) != 0) { return avgPrice_; } else { return AvgPriceDefaultValue; } }
    set {
      _hasBits0 |= 32;
      avgPrice_ = value;
    }
  }
  /// <summary>Gets whether the "avgPrice" field is set</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public bool HasAvgPrice {
    get { return (_hasBits0 & 32) != 0; }
  }
  /// <summary>Clears the value of the "avgPrice" field</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public void ClearAvgPrice() {
    _hasBits0 &= ~32;
  }

  /// <summary>Field number for the "orderRef" field.</summary>
  public const int OrderRefFieldNumber = 14;
  private readonly static string OrderRefDefaultValue = "";

  private string orderRef_;
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public string OrderRef {
    get { return orderRef_ ?? OrderRefDefaultValue; }
    set {
      orderRef_ = pb::ProtoPreconditions.CheckNotNull(value, "value");
    }
  }
  /// <summary>Gets whether the "orderRef" field is set</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public bool HasOrderRef {
    get { return orderRef_ != null; }
  }
  /// <summary>Clears the value of the "orderRef" field</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public void ClearOrderRef() {
    orderRef_ = null;
  }

  /// <summary>Field number for the "evRule" field.</summary>
  public const int EvRuleFieldNumber = 15;
  private readonly static string EvRuleDefaultValue = "";

  private string evRule_;
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public string EvRule {
    get { return evRule_ ?? EvRuleDefaultValue; }
    set {
      evRule_ = pb::ProtoPreconditions.CheckNotNull(value, "value");
    }
  }
  /// <summary>Gets whether the "evRule" field is set</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public bool HasEvRule {
    get { return evRule_ != null; }
  }
  /// <summary>Clears the value of the "evRule" field</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public void ClearEvRule() {
    evRule_ = null;
  }

  /// <summary>Field number for the "evMultiplier" field.</summary>
  public const int EvMultiplierFieldNumber = 16;
  private readonly static double EvMultiplierDefaultValue = 0D;

  private double evMultiplier_;
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public double EvMultiplier {
    // Uses bit 64. This is the first field whose number, 16, needs a two-byte tag on the wire.
    get { if ((_hasBits0 & 64) != 0) { return evMultiplier_; } else { return EvMultiplierDefaultValue; } }
    set {
      _hasBits0 |= 64;
      evMultiplier_ = value;
    }
  }
  /// <summary>Gets whether the "evMultiplier" field is set</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public bool HasEvMultiplier {
    get { return (_hasBits0 & 64) != 0; }
  }
  /// <summary>Clears the value of the "evMultiplier" field</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public void ClearEvMultiplier() {
    _hasBits0 &= ~64;
  }

  /// <summary>Field number for the "modelCode" field.</summary>
  public const int ModelCodeFieldNumber = 17;
  private readonly static string ModelCodeDefaultValue = "";

  private string modelCode_;
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public string ModelCode {
    get { return modelCode_ ?? ModelCodeDefaultValue; }
    set {
      modelCode_ = pb::ProtoPreconditions.CheckNotNull(value, "value");
    }
  }
  /// <summary>Gets whether the "modelCode" field is set</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public bool HasModelCode {
    get { return modelCode_ != null; }
  }
  /// <summary>Clears the value of the "modelCode" field</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public void ClearModelCode() {
    modelCode_ = null;
  }

  /// <summary>Field number for the "lastLiquidity" field.</summary>
  public const int LastLiquidityFieldNumber = 18;
  private readonly static int LastLiquidityDefaultValue = 0;

  private int lastLiquidity_;
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public int LastLiquidity {
    // Uses bit 128.
    get { if ((_hasBits0 & 128) != 0) { return lastLiquidity_; } else { return LastLiquidityDefaultValue; } }
    set {
      _hasBits0 |= 128;
      lastLiquidity_ = value;
    }
  }
  /// <summary>Gets whether the "lastLiquidity" field is set</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public bool HasLastLiquidity {
    get { return (_hasBits0 & 128) != 0; }
  }
  /// <summary>Clears the value of the "lastLiquidity" field</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public void ClearLastLiquidity() {
    _hasBits0 &= ~128;
  }

  /// <summary>Field number for the "isPriceRevisionPending" field.</summary>
  public const int IsPriceRevisionPendingFieldNumber = 19;
  private readonly static bool IsPriceRevisionPendingDefaultValue = false;

  private bool isPriceRevisionPending_;
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public bool IsPriceRevisionPending {
    // Uses bit 256.
    get { if ((_hasBits0 & 256) != 0) { return isPriceRevisionPending_; } else { return IsPriceRevisionPendingDefaultValue; } }
    set {
      _hasBits0 |= 256;
      isPriceRevisionPending_ = value;
    }
  }
  /// <summary>Gets whether the "isPriceRevisionPending" field is set</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public bool HasIsPriceRevisionPending {
    get { return (_hasBits0 & 256) != 0; }
  }
  /// <summary>Clears the value of the "isPriceRevisionPending" field</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public void ClearIsPriceRevisionPending() {
    _hasBits0 &= ~256;
  }

  /// <summary>Field number for the "submitter" field.</summary>
  public const int SubmitterFieldNumber = 20;
  private readonly static string SubmitterDefaultValue = "";

  private string submitter_;
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public string Submitter {
    get { return submitter_ ?? SubmitterDefaultValue; }
    set {
      submitter_ = pb::ProtoPreconditions.CheckNotNull(value, "value");
    }
  }
  /// <summary>Gets whether the "submitter" field is set</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public bool HasSubmitter {
    get { return submitter_ != null; }
  }
  /// <summary>Clears the value of the "submitter" field</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public void ClearSubmitter() {
    submitter_ = null;
  }

  /// <summary>Field number for the "optExerciseOrLapseType" field.</summary>
  public const int OptExerciseOrLapseTypeFieldNumber = 21;
  private readonly static int OptExerciseOrLapseTypeDefaultValue = 0;

  private int optExerciseOrLapseType_;
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public int OptExerciseOrLapseType {
    // Uses bit 512, the highest bit in use, so a further non-string field would need bit 1024.
    get { if ((_hasBits0 & 512) != 0) { return optExerciseOrLapseType_; } else { return OptExerciseOrLapseTypeDefaultValue; } }
    set {
      _hasBits0 |= 512;
      optExerciseOrLapseType_ = value;
    }
  }
  /// <summary>Gets whether the "optExerciseOrLapseType" field is set</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public bool HasOptExerciseOrLapseType {
    get { return (_hasBits0 & 512) != 0; }
  }
  /// <summary>Clears the value of the "optExerciseOrLapseType" field</summary>
  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public void ClearOptExerciseOrLapseType() {
    _hasBits0 &= ~512;
  }

  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public override bool Equals(object other) {
    // A null argument or an object of another type becomes null through the as cast, so the typed
    // overload returns false.
    return Equals(other as Execution);
  }

  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public bool Equals(Execution other) {
    // A null argument is never equal, even to an empty message.
    if (ReferenceEquals(other, null)) {
      return false;
    }
    // Comparing an instance with itself returns true without checking any field.
    if (ReferenceEquals(other, this)) {
      return true;
    }
    // Fields are compared through their getters, so an absent field compares by its default value.
    // For example, an absent OrderId and one set to 0 both read as 0 and pass this check.
    if (OrderId != other.OrderId) return false;
    // String != compares contents, not references, so two separately parsed equal texts match.
    if (ExecId != other.ExecId) return false;
    if (Time != other.Time) return false;
    if (AcctNumber != other.AcctNumber) return false;
    if (Exchange != other.Exchange) return false;
    if (Side != other.Side) return false;
    if (Shares != other.Shares) return false;
    // The bitwise comparer compares the raw 64-bit patterns, so two NaNs with the same bits are
    // equal while 0.0 and -0.0 are not.
    if (!pbc::ProtobufEqualityComparers.BitwiseDoubleEqualityComparer.Equals(Price, other.Price)) return false;
    if (PermId != other.PermId) return false;
    if (ClientId != other.ClientId) return false;
    if (IsLiquidation != other.IsLiquidation) return false;
    if (CumQty != other.CumQty) return false;
    if (!pbc::ProtobufEqualityComparers.BitwiseDoubleEqualityComparer.Equals(AvgPrice, other.AvgPrice)) return false;
    if (OrderRef != other.OrderRef) return false;
    if (EvRule != other.EvRule) return false;
    if (!pbc::ProtobufEqualityComparers.BitwiseDoubleEqualityComparer.Equals(EvMultiplier, other.EvMultiplier)) return false;
    if (ModelCode != other.ModelCode) return false;
    if (LastLiquidity != other.LastLiquidity) return false;
    if (IsPriceRevisionPending != other.IsPriceRevisionPending) return false;
    if (Submitter != other.Submitter) return false;
    if (OptExerciseOrLapseType != other.OptExerciseOrLapseType) return false;
    // Finally both unknown-field sets must match; object.Equals treats two nulls as equal.
    return Equals(_unknownFields, other._unknownFields);
  }

  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public override int GetHashCode() {
    // Starts from 1 and XORs in the hash of each field whose presence check passes, so absent
    // fields leave the hash unchanged.
    int hash = 1;
    if (HasOrderId) hash ^= OrderId.GetHashCode();
    if (HasExecId) hash ^= ExecId.GetHashCode();
    if (HasTime) hash ^= Time.GetHashCode();
    if (HasAcctNumber) hash ^= AcctNumber.GetHashCode();
    if (HasExchange) hash ^= Exchange.GetHashCode();
    if (HasSide) hash ^= Side.GetHashCode();
    if (HasShares) hash ^= Shares.GetHashCode();
    // Doubles are hashed with the same bitwise comparer that Equals uses.
    if (HasPrice) hash ^= pbc::ProtobufEqualityComparers.BitwiseDoubleEqualityComparer.GetHashCode(Price);
    if (HasPermId) hash ^= PermId.GetHashCode();
    if (HasClientId) hash ^= ClientId.GetHashCode();
    if (HasIsLiquidation) hash ^= IsLiquidation.GetHashCode();
    if (HasCumQty) hash ^= CumQty.GetHashCode();
    if (HasAvgPrice) hash ^= pbc::ProtobufEqualityComparers.BitwiseDoubleEqualityComparer.GetHashCode(AvgPrice);
    if (HasOrderRef) hash ^= OrderRef.GetHashCode();
    if (HasEvRule) hash ^= EvRule.GetHashCode();
    if (HasEvMultiplier) hash ^= pbc::ProtobufEqualityComparers.BitwiseDoubleEqualityComparer.GetHashCode(EvMultiplier);
    if (HasModelCode) hash ^= ModelCode.GetHashCode();
    if (HasLastLiquidity) hash ^= LastLiquidity.GetHashCode();
    if (HasIsPriceRevisionPending) hash ^= IsPriceRevisionPending.GetHashCode();
    if (HasSubmitter) hash ^= Submitter.GetHashCode();
    if (HasOptExerciseOrLapseType) hash ^= OptExerciseOrLapseType.GetHashCode();
    // The unknown-field set only contributes once it exists.
    if (_unknownFields != null) {
      hash ^= _unknownFields.GetHashCode();
    }
    return hash;
  }

  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public override string ToString() {
    // Produces a JSON rendering of the message for display, which is also what the DebuggerDisplay
    // attribute on the class shows.
    return pb::JsonFormatter.ToDiagnosticString(this);
  }

  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public void WriteTo(pb::CodedOutputStream output) {
    // WriteRawMessage passes the stream's buffer to InternalWriteTo below through the
    // IBufferMessage interface.
    output.WriteRawMessage(this);
  }

  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  void pb::IBufferMessage.InternalWriteTo(ref pb::WriteContext output) {
    // Every tag is the field number shifted left three bits, ORed with the wire type. For OrderId
    // that is (1 << 3) | 0 = 8, where 0 is the varint wire type.
    if (HasOrderId) {
      output.WriteRawTag(8);
      output.WriteInt32(OrderId);
    }
    if (HasExecId) {
      // 18 = (2 << 3) | 2, where wire type 2 marks a length-prefixed value; WriteString writes the
      // UTF-8 byte count followed by the bytes.
      output.WriteRawTag(18);
      output.WriteString(ExecId);
    }
    if (HasTime) {
      output.WriteRawTag(26);
      output.WriteString(Time);
    }
    if (HasAcctNumber) {
      output.WriteRawTag(34);
      output.WriteString(AcctNumber);
    }
    if (HasExchange) {
      output.WriteRawTag(42);
      output.WriteString(Exchange);
    }
    if (HasSide) {
      output.WriteRawTag(50);
      output.WriteString(Side);
    }
    if (HasShares) {
      output.WriteRawTag(58);
      output.WriteString(Shares);
    }
    if (HasPrice) {
      // 65 = (8 << 3) | 1, where wire type 1 is a fixed 8-byte value, which is why the size count
      // for Price is a flat 1 + 8.
      output.WriteRawTag(65);
      output.WriteDouble(Price);
    }
    if (HasPermId) {
      // 72 = (9 << 3) | 0, so PermId goes out as a varint.
      output.WriteRawTag(72);
      output.WriteInt64(PermId);
    }
    if (HasClientId) {
      output.WriteRawTag(80);
      output.WriteInt32(ClientId);
    }
    if (HasIsLiquidation) {
      output.WriteRawTag(88);
      // 88 = (11 << 3) | 0, and the bool is written as a one-byte varint 0 or 1.
      output.WriteBool(IsLiquidation);
    }
    if (HasCumQty) {
      output.WriteRawTag(98);
      output.WriteString(CumQty);
    }
    if (HasAvgPrice) {
      output.WriteRawTag(105);
      output.WriteDouble(AvgPrice);
    }
    if (HasOrderRef) {
      output.WriteRawTag(114);
      output.WriteString(OrderRef);
    }
    if (HasEvRule) {
      output.WriteRawTag(122);
      output.WriteString(EvRule);
    }
    if (HasEvMultiplier) {
      // Field 16 gives tag (16 << 3) | 1 = 129, which does not fit in one varint byte and is
      // written as the two bytes 129 and 1. Every field from here on has a two-byte tag.
      output.WriteRawTag(129, 1);
      output.WriteDouble(EvMultiplier);
    }
    if (HasModelCode) {
      // 138 = (17 << 3) | 2, written as the varint bytes 138 and 1.
      output.WriteRawTag(138, 1);
      output.WriteString(ModelCode);
    }
    if (HasLastLiquidity) {
      output.WriteRawTag(144, 1);
      output.WriteInt32(LastLiquidity);
    }
    if (HasIsPriceRevisionPending) {
      output.WriteRawTag(152, 1);
      output.WriteBool(IsPriceRevisionPending);
    }
    if (HasSubmitter) {
      output.WriteRawTag(162, 1);
      output.WriteString(Submitter);
    }
    if (HasOptExerciseOrLapseType) {
      // 168 = (21 << 3) | 0, the last known field; the write order follows field numbers from 1 to
      // 21.
      output.WriteRawTag(168, 1);
      output.WriteInt32(OptExerciseOrLapseType);
    }
    if (_unknownFields != null) {
      // Unknown fields go out after all known ones, so a message read and written back may have
      // its fields in a different order than the input while keeping the same content.
      _unknownFields.WriteTo(ref output);
    }
  }

  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public int CalculateSize() {
    // Must add up exactly what InternalWriteTo emits, field by field, since the result can be used
    // as the length prefix when this message is nested inside another. Changing one method without
    // the other breaks that output.
    int size = 0;
    if (HasOrderId) {
      // One tag byte plus the varint length of the value. A negative int32 is sign-extended and
      // takes 10 bytes, so OrderId = -1 adds 11.
      size += 1 + pb::CodedOutputStream.ComputeInt32Size(OrderId);
    }
    if (HasExecId) {
      // ComputeStringSize counts the length prefix plus the UTF-8 bytes. For example, ExecId "ABC"
      // gives 1 + 3 = 4, plus the tag byte, so 5 bytes in all.
      size += 1 + pb::CodedOutputStream.ComputeStringSize(ExecId);
    }
    if (HasTime) {
      size += 1 + pb::CodedOutputStream.ComputeStringSize(Time);
    }
    if (HasAcctNumber) {
      size += 1 + pb::CodedOutputStream.ComputeStringSize(AcctNumber);
    }
    if (HasExchange) {
      size += 1 + pb::CodedOutputStream.ComputeStringSize(Exchange);
    }
    if (HasSide) {
      size += 1 + pb::CodedOutputStream.ComputeStringSize(Side);
    }
    if (HasShares) {
      size += 1 + pb::CodedOutputStream.ComputeStringSize(Shares);
    }
    if (HasPrice) {
      // One tag byte plus the fixed 8 bytes of a double, whatever its value.
      size += 1 + 8;
    }
    if (HasPermId) {
      size += 1 + pb::CodedOutputStream.ComputeInt64Size(PermId);
    }
    if (HasClientId) {
      size += 1 + pb::CodedOutputStream.ComputeInt32Size(ClientId);
    }
    if (HasIsLiquidation) {
      // One tag byte plus one byte for the 0 or 1 value.
      size += 1 + 1;
    }
    if (HasCumQty) {
      size += 1 + pb::CodedOutputStream.ComputeStringSize(CumQty);
    }
    if (HasAvgPrice) {
      size += 1 + 8;
    }
    if (HasOrderRef) {
      size += 1 + pb::CodedOutputStream.ComputeStringSize(OrderRef);
    }
    if (HasEvRule) {
      size += 1 + pb::CodedOutputStream.ComputeStringSize(EvRule);
    }
    if (HasEvMultiplier) {
      // Two tag bytes, because tag 129 is two varint bytes, plus 8 for the double.
      size += 2 + 8;
    }
    if (HasModelCode) {
      // Fields 17 to 21 all start with 2 for their two-byte tags.
      size += 2 + pb::CodedOutputStream.ComputeStringSize(ModelCode);
    }
    if (HasLastLiquidity) {
      size += 2 + pb::CodedOutputStream.ComputeInt32Size(LastLiquidity);
    }
    if (HasIsPriceRevisionPending) {
      size += 2 + 1;
    }
    if (HasSubmitter) {
      size += 2 + pb::CodedOutputStream.ComputeStringSize(Submitter);
    }
    if (HasOptExerciseOrLapseType) {
      size += 2 + pb::CodedOutputStream.ComputeInt32Size(OptExerciseOrLapseType);
    }
    if (_unknownFields != null) {
      // Adds the stored bytes of every unknown field, matching what _unknownFields.WriteTo emits
      // at the end of InternalWriteTo.
      size += _unknownFields.CalculateSize();
    }
    return size;
  }

  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public void MergeFrom(Execution other) {
    // Merging from null leaves this message unchanged rather than throwing.
    if (other == null) {
      return;
    }
    // Only fields present in other overwrite this message. A field absent there keeps its current
    // value here, even if this one holds a non-default value.
    if (other.HasOrderId) {
      OrderId = other.OrderId;
    }
    if (other.HasExecId) {
      // The string assignments go through the setters, so they mark the fields present;
      // other.ExecId is never null here because HasExecId was checked first.
      ExecId = other.ExecId;
    }
    if (other.HasTime) {
      Time = other.Time;
    }
    if (other.HasAcctNumber) {
      AcctNumber = other.AcctNumber;
    }
    if (other.HasExchange) {
      Exchange = other.Exchange;
    }
    if (other.HasSide) {
      Side = other.Side;
    }
    if (other.HasShares) {
      Shares = other.Shares;
    }
    if (other.HasPrice) {
      // Assigning through the setter sets bit 2 here as well, so presence carries over along with
      // the value.
      Price = other.Price;
    }
    if (other.HasPermId) {
      PermId = other.PermId;
    }
    if (other.HasClientId) {
      ClientId = other.ClientId;
    }
    if (other.HasIsLiquidation) {
      IsLiquidation = other.IsLiquidation;
    }
    if (other.HasCumQty) {
      CumQty = other.CumQty;
    }
    if (other.HasAvgPrice) {
      AvgPrice = other.AvgPrice;
    }
    if (other.HasOrderRef) {
      OrderRef = other.OrderRef;
    }
    if (other.HasEvRule) {
      EvRule = other.EvRule;
    }
    if (other.HasEvMultiplier) {
      EvMultiplier = other.EvMultiplier;
    }
    if (other.HasModelCode) {
      ModelCode = other.ModelCode;
    }
    if (other.HasLastLiquidity) {
      LastLiquidity = other.LastLiquidity;
    }
    if (other.HasIsPriceRevisionPending) {
      IsPriceRevisionPending = other.IsPriceRevisionPending;
    }
    if (other.HasSubmitter) {
      Submitter = other.Submitter;
    }
    if (other.HasOptExerciseOrLapseType) {
      OptExerciseOrLapseType = other.OptExerciseOrLapseType;
    }
    // The unknown-field sets are combined: other's entries are added to this message's set, and
    // the set is created if it was null.
    _unknownFields = pb::UnknownFieldSet.MergeFrom(_unknownFields, other._unknownFields);
  }

  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  public void MergeFrom(pb::CodedInputStream input) {
    // ReadRawMessage calls InternalMergeFrom below. It merges into the current values rather than
    // resetting them, so parsing into a used instance keeps any field the input does not mention.
    input.ReadRawMessage(this);
  }

  [global::System.Diagnostics.DebuggerNonUserCodeAttribute, global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
  void pb::IBufferMessage.InternalMergeFrom(ref pb::ParseContext input) {
    uint tag;
    // ReadTag returns 0 at the end of the input or at the end of the current length-limited
    // message, which ends the loop.
    while ((tag = input.ReadTag()) != 0) {
    // Wire type 4 closes a group, so parsing stops here when this message was encoded inside a
    // group, leaving the closing tag for the caller.
    if ((tag & 7) == 4) {
      return;
    }
    // The switch matches the whole tag, wire type included. A known field number arriving with a
    // different wire type falls to default and is kept as an unknown field instead of being read.
    switch(tag) {
        default:
          // MergeFieldFrom reads the value that goes with the current tag and keeps it, so the
          // stream stays aligned for the next ReadTag.
          _unknownFields = pb::UnknownFieldSet.MergeFieldFrom(_unknownFields, ref input);
          break;
        case 8: {
          // A repeated occurrence of the same field simply overwrites the earlier value, so the
          // last one in the input wins.
          OrderId = input.ReadInt32();
          break;
        }
        case 18: {
          // ReadString decodes the length-prefixed UTF-8 bytes; the setter then marks the field
          // present even for an empty string.
          ExecId = input.ReadString();
          break;
        }
        case 26: {
          Time = input.ReadString();
          break;
        }
        case 34: {
          AcctNumber = input.ReadString();
          break;
        }
        case 42: {
          Exchange = input.ReadString();
          break;
        }
        case 50: {
          Side = input.ReadString();
          break;
        }
        case 58: {
          Shares = input.ReadString();
          break;
        }
        case 65: {
          // Tag 65 carries a fixed 8-byte double, which ReadDouble reads without any varint
          // decoding.
          Price = input.ReadDouble();
          break;
        }
        case 72: {
          // ReadInt64 decodes the varint written by WriteInt64, so PermId values round-trip across
          // the full long range.
          PermId = input.ReadInt64();
          break;
        }
        case 80: {
          ClientId = input.ReadInt32();
          break;
        }
        case 88: {
          IsLiquidation = input.ReadBool();
          break;
        }
        case 98: {
          CumQty = input.ReadString();
          break;
        }
        case 105: {
          AvgPrice = input.ReadDouble();
          break;
        }
        case 114: {
          OrderRef = input.ReadString();
          break;
        }
        case 122: {
          EvRule = input.ReadString();
          break;
        }
        // ReadTag has already decoded the two raw bytes 129 and 1 into the single value 129, so
        // the case label matches the full tag for field 16, not its first byte.
        case 129: {
          EvMultiplier = input.ReadDouble();
          break;
        }
        case 138: {
          ModelCode = input.ReadString();
          break;
        }
        case 144: {
          LastLiquidity = input.ReadInt32();
          break;
        }
        case 152: {
          IsPriceRevisionPending = input.ReadBool();
          break;
        }
        case 162: {
          Submitter = input.ReadString();
          break;
        }
        case 168: {
          // Last known tag, for field 21; anything with a higher field number lands in the default
          // branch.
          OptExerciseOrLapseType = input.ReadInt32();
          break;
        }
      }
    }
  }

}

#endregion

}

#endregion Designer generated code
