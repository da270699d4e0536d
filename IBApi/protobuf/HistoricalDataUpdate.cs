/*
 * Holds a protobuf message that pairs an optional int32 request id (field 1) with an optional
 * nested HistoricalDataBar (field 2), and converts it to and from the protobuf wire format.
 * Whether the id is present is tracked by bit 0 of _hasBits0, and whether the bar is present is
 * given by a non-null reference. Equality, hashing, sizing, writing and merging all check presence
 * in these two ways. Parsing runs through Parser or MergeFrom(CodedInputStream) into
 * InternalMergeFrom, and writing runs through WriteTo into InternalWriteTo. Fields with
 * unrecognised tags are kept in _unknownFields and written back out unchanged.
 */
#pragma warning disable 1591, 0612, 3021, 8981
#region Designer generated code

using pb = global::Google.Protobuf;
using pbc = global::Google.Protobuf.Collections;
using pbr = global::Google.Protobuf.Reflection;
using scg = global::System.Collections.Generic;
namespace IBApi.protobuf {

  /// <summary>All-in-One message class for HistoricalDataUpdate
  /// </summary>
  [global::System.Diagnostics.DebuggerDisplayAttribute("{ToString(),nq}")]
  public sealed partial class HistoricalDataUpdate : pb::IMessage<HistoricalDataUpdate>
  #pragma warning restore 8981
      , pb::IBufferMessage
  {
    /// <summary>
    /// Stays null until parsing meets a tag that matches no case in InternalMergeFrom, so the null
    /// checks below skip it for messages built in code.
    /// </summary>
    private pb::UnknownFieldSet _unknownFields;

    /// <summary>Field number for the "reqId" field.</summary>
    public const int ReqIdFieldNumber = 1;

    /// Field number for the "historicalDataBar" field.
    public const int HistoricalDataBarFieldNumber = 2;

    [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public static pb::MessageParser<HistoricalDataUpdate> Parser { get { return _parser; } }

    [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public static pbr::MessageDescriptor Descriptor {
      // Index 0 selects the first message type in the file descriptor that
      // HistoricalDataUpdateReflection builds.
      get { return global::IBApi.protobuf.HistoricalDataUpdateReflection.Descriptor.MessageTypes[0]; }
    }

    [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    pbr::MessageDescriptor pb::IMessage.Descriptor {
      get { return Descriptor; }
    }

    /// <summary>
    /// Bit 0 records that ReqId was assigned, so an explicit 0 can be told apart from an id that
    /// was never set.
    /// </summary>
    private int _hasBits0;
    /// <summary>
    /// The factory gives each parse its own fresh, empty instance to fill.
    /// </summary>
    private static readonly pb::MessageParser<HistoricalDataUpdate> _parser = new pb::MessageParser<HistoricalDataUpdate>(() => new HistoricalDataUpdate());

    private static readonly int ReqIdDefaultValue = 0;

    private int reqId_;

    private global::IBApi.protobuf.HistoricalDataBar historicalDataBar_;

    [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public HistoricalDataUpdate() {
    }

    [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public HistoricalDataUpdate(HistoricalDataUpdate other) : this() {
      // The presence bit is copied along with reqId_, so the copy reports HasReqId exactly as the
      // source does.
      _hasBits0 = other._hasBits0;
      reqId_ = other.reqId_;
      // The bar is cloned rather than shared, so changing the copy's bar leaves the original
      // untouched.
      historicalDataBar_ = other.historicalDataBar_ != null ? other.historicalDataBar_.Clone() : null;
      _unknownFields = pb::UnknownFieldSet.Clone(other._unknownFields);
    }

    [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public HistoricalDataUpdate Clone() {
      return new HistoricalDataUpdate(this);
    }

    [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public int ReqId {
      // When bit 0 is clear this returns 0, even if reqId_ still holds a value left over from
      // before ClearReqId.
      get { if ((_hasBits0 & 1) != 0) { return reqId_; } else { return ReqIdDefaultValue; } }
      set {
        // Any assignment, including 0, marks the field present, so it will then be serialized.
        _hasBits0 |= 1;
        reqId_ = value;
      }
    }

    /// <summary>Gets whether the "reqId" field is set</summary>
    [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool HasReqId {
      get { return (_hasBits0 & 1) != 0; }
    }
    /// <summary>Clears the value of the "reqId" field</summary>
    [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void ClearReqId() {
      // Only the bit is cleared: reqId_ keeps its old value, but the getter hides it.
      _hasBits0 &= ~1;
    }

    [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public global::IBApi.protobuf.HistoricalDataBar HistoricalDataBar {
      get { return historicalDataBar_; }
      set {
        // There is no null check, so assigning null removes the bar; the instance is stored as
        // given, not copied.
        historicalDataBar_ = value;
      }
    }

    [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public override bool Equals(object other) {
      return Equals(other as HistoricalDataUpdate);
    }

    [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public bool Equals(HistoricalDataUpdate other) {
      if (ReferenceEquals(other, null)) {
        return false;
      }
      if (ReferenceEquals(other, this)) {
        return true;
      }
      // The comparison goes through the getter, so an unset id and an explicit 0 both compare as
      // 0.
      if (ReqId != other.ReqId) return false;
      if (!object.Equals(HistoricalDataBar, other.HistoricalDataBar)) return false;
      return Equals(_unknownFields, other._unknownFields);
    }

    [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public override int GetHashCode() {
      int hash = 1;
      // For an explicit 0, XOR with 0.GetHashCode() (which is 0) leaves the hash unchanged, which
      // matches Equals.
      if (HasReqId) hash ^= ReqId.GetHashCode();
      if (historicalDataBar_ != null) hash ^= HistoricalDataBar.GetHashCode();
      if (_unknownFields != null) {
        hash ^= _unknownFields.GetHashCode();
      }
      return hash;
    }

    [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public override string ToString() {
      return pb::JsonFormatter.ToDiagnosticString(this);
    }

    [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void WriteTo(pb::CodedOutputStream output) {
      output.WriteRawMessage(this);
    }

    [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    void pb::IBufferMessage.InternalWriteTo(ref pb::WriteContext output) {
      if (HasReqId) {
        // Tag 8 is (field 1 << 3) combined with wire type 0, a varint.
        output.WriteRawTag(8);
        output.WriteInt32(ReqId);
      }
      if (historicalDataBar_ != null) {
        // Tag 18 is (field 2 << 3) combined with wire type 2, length-delimited.
        output.WriteRawTag(18);
        output.WriteMessage(HistoricalDataBar);
      }
      if (_unknownFields != null) {
        _unknownFields.WriteTo(ref output);
      }
    }

    [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public int CalculateSize() {
      int size = 0;
      if (HasReqId) {
        // One tag byte plus the varint length; for example, ReqId 300 needs 2 bytes, giving 3, and
        // any negative id takes 10 bytes.
        size += 1 + pb::CodedOutputStream.ComputeInt32Size(ReqId);
      }
      if (historicalDataBar_ != null) {
        // ComputeMessageSize counts the nested bar's length prefix as well as its body.
        size += 1 + pb::CodedOutputStream.ComputeMessageSize(HistoricalDataBar);
      }
      if (_unknownFields != null) {
        size += _unknownFields.CalculateSize();
      }
      return size;
    }

    [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void MergeFrom(HistoricalDataUpdate other) {
      if (other == null) {
        return;
      }
      if (other.HasReqId) {
        // Only an id that is present in other overwrites this one, and that includes an explicit
        // 0.
        ReqId = other.ReqId;
      }
      if (other.historicalDataBar_ != null) {
        // A missing bar is created so that other's bar is merged into a separate instance rather
        // than shared.
        if (historicalDataBar_ == null) {
          HistoricalDataBar = new global::IBApi.protobuf.HistoricalDataBar();
        }
        // An existing bar is merged field by field rather than replaced.
        HistoricalDataBar.MergeFrom(other.HistoricalDataBar);
      }
      _unknownFields = pb::UnknownFieldSet.MergeFrom(_unknownFields, other._unknownFields);
    }

    [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    public void MergeFrom(pb::CodedInputStream input) {
      input.ReadRawMessage(this);
    }

    [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
    void pb::IBufferMessage.InternalMergeFrom(ref pb::ParseContext input) {
      uint tag;
      // ReadTag returns 0 when the input ends, which stops the loop.
      while ((tag = input.ReadTag()) != 0) {
      // Wire type 4 marks an end-group tag; returning here leaves it to the caller that is reading
      // the enclosing group.
      if ((tag & 7) == 4) {
        // Abort on any end group tag.
        return;
      }
      switch(tag) {
          default:
            // Unrecognised fields are kept so that they survive a later WriteTo.
            _unknownFields = pb::UnknownFieldSet.MergeFieldFrom(_unknownFields, ref input);
            break;
          case 8: {
            // If field 1 appears more than once, the last value wins.
            ReqId = input.ReadInt32();
            break;
          }
          case 18: {
            // Repeated occurrences of field 2 merge into the same bar instance rather than
            // replacing it.
            if (historicalDataBar_ == null) {
              HistoricalDataBar = new global::IBApi.protobuf.HistoricalDataBar();
            }
            input.ReadMessage(HistoricalDataBar);
            break;
          }
        }
      }
    }
  }
}

#endregion Designer generated code
