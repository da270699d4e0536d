/*
 * Holds a protocol buffer request message with four optional fields: reqId (1), account (2),
 * modelCode (3) and conId (4). It implements the Google.Protobuf interfaces to copy, compare,
 * size, write and parse the message. Presence is tracked per field: the two ints through bits of
 * _hasBits0, the two strings through a null backing field. The Has tests gate what
 * InternalWriteTo, CalculateSize, GetHashCode and MergeFrom touch, so an unset field is neither
 * written nor merged, while its getter still returns the default. Tags the parser does not
 * recognise are kept in _unknownFields and written back out.
 */
using pb = global::Google.Protobuf;
using pbr = global::Google.Protobuf.Reflection;

namespace IBApi.protobuf
{
    [global::System.Diagnostics.DebuggerDisplay("{ToString(),nq}")]
    public sealed class PnLSingleRequest : pb::IMessage<PnLSingleRequest>, pb::IBufferMessage
    {
        /// <summary>
        /// One parser is shared for all parsing; its factory gives each parse a new, empty message.
        /// </summary>
        private static readonly pb::MessageParser<PnLSingleRequest> _parser = new pb::MessageParser<PnLSingleRequest>(() => new PnLSingleRequest());
        private pb::UnknownFieldSet _unknownFields;
        /// <summary>
        /// Bit 1 marks ReqId as set and bit 2 marks ConId; the strings need no bit because null
        /// already means unset.
        /// </summary>
        private int _hasBits0;

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public static pb::MessageParser<PnLSingleRequest> Parser { get { return _parser; } }

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public static pbr::MessageDescriptor Descriptor
        {
            // This is the first message type in the file descriptor held by
            // PnLSingleRequestReflection.
            get { return PnLSingleRequestReflection.Descriptor.MessageTypes[0]; }
        }

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        pbr::MessageDescriptor pb::IMessage.Descriptor
        {
            get { return Descriptor; }
        }

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public PnLSingleRequest()
        {
        }

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public PnLSingleRequest(PnLSingleRequest other) : this()
        {
            // The presence bits are copied with the values, so the copy gives the same Has
            // answers; the strings can be shared because .NET strings are immutable.
            _hasBits0 = other._hasBits0;
            reqId_ = other.reqId_;
            account_ = other.account_;
            modelCode_ = other.modelCode_;
            conId_ = other.conId_;
            _unknownFields = pb::UnknownFieldSet.Clone(other._unknownFields);
        }

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public PnLSingleRequest Clone()
        {
            return new PnLSingleRequest(this);
        }

        /// <summary>Field number for the "reqId" field.</summary>
        public const int ReqIdFieldNumber = 1;
        private static readonly int ReqIdDefaultValue = 0;

        private int reqId_;
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public int ReqId
        {
            // An unset field reads as 0 whatever reqId_ holds, which is why ClearReqId only needs
            // to drop the bit.
            get { if ((_hasBits0 & 1) != 0) { return reqId_; } else { return ReqIdDefaultValue; } }
            set
            {
                _hasBits0 |= 1;
                reqId_ = value;
            }
        }
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public bool HasReqId
        {
            get { return (_hasBits0 & 1) != 0; }
        }
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public void ClearReqId()
        {
            // The old value stays in reqId_ but the getter hides it; setting ReqId later
            // overwrites it.
            _hasBits0 &= ~1;
        }

        /// <summary>Field number for the "account" field.</summary>
        public const int AccountFieldNumber = 2;
        private static readonly string AccountDefaultValue = "";

        private string account_;
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public string Account
        {
            get { return account_ ?? AccountDefaultValue; }
            set
            {
                // A null value throws ArgumentNullException, so ClearAccount is the only way back
                // to unset. An empty string counts as set and is written.
                account_ = pb::ProtoPreconditions.CheckNotNull(value, "value");
            }
        }
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public bool HasAccount
        {
            get { return account_ != null; }
        }
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public void ClearAccount()
        {
            account_ = null;
        }

        /// <summary>Field number for the "modelCode" field.</summary>
        public const int ModelCodeFieldNumber = 3;
        private static readonly string ModelCodeDefaultValue = "";

        private string modelCode_;
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public string ModelCode
        {
            get { return modelCode_ ?? ModelCodeDefaultValue; }
            set
            {
                modelCode_ = pb::ProtoPreconditions.CheckNotNull(value, "value");
            }
        }
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public bool HasModelCode
        {
            get { return modelCode_ != null; }
        }
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public void ClearModelCode()
        {
            modelCode_ = null;
        }

        /// <summary>Field number for the "conId" field.</summary>
        public const int ConIdFieldNumber = 4;
        private static readonly int ConIdDefaultValue = 0;

        private int conId_;
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public int ConId
        {
            // Same scheme as ReqId, on bit 2.
            get { if ((_hasBits0 & 2) != 0) { return conId_; } else { return ConIdDefaultValue; } }
            set
            {
                _hasBits0 |= 2;
                conId_ = value;
            }
        }
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public bool HasConId
        {
            get { return (_hasBits0 & 2) != 0; }
        }
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public void ClearConId()
        {
            _hasBits0 &= ~2;
        }

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public override bool Equals(object other)
        {
            // Anything that is not a PnLSingleRequest becomes null here and compares unequal.
            return Equals(other as PnLSingleRequest);
        }

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public bool Equals(PnLSingleRequest other)
        {
            if (ReferenceEquals(other, null))
            {
                return false;
            }
            if (ReferenceEquals(other, this))
            {
                return true;
            }
            // Fields are compared through their getters, so an unset field equals one set to its
            // default: a message with no ReqId equals one with ReqId = 0.
            if (ReqId != other.ReqId) return false;
            if (Account != other.Account) return false;
            if (ModelCode != other.ModelCode) return false;
            if (ConId != other.ConId) return false;
            return Equals(_unknownFields, other._unknownFields);
        }

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public override int GetHashCode()
        {
            // The hash starts from 1 and mixes in, by XOR, only the fields marked present.
            int hash = 1;
            if (HasReqId) hash ^= ReqId.GetHashCode();
            if (HasAccount) hash ^= Account.GetHashCode();
            if (HasModelCode) hash ^= ModelCode.GetHashCode();
            if (HasConId) hash ^= ConId.GetHashCode();
            if (_unknownFields != null)
            {
                hash ^= _unknownFields.GetHashCode();
            }
            return hash;
        }

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public override string ToString()
        {
            return pb::JsonFormatter.ToDiagnosticString(this);
        }

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public void WriteTo(pb::CodedOutputStream output)
        {
            output.WriteRawMessage(this);
        }

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        void pb::IBufferMessage.InternalWriteTo(ref pb::WriteContext output)
        {
            // Fields go out in field-number order and only when present. A message with nothing
            // set writes only its unknown fields, if any.
            if (HasReqId)
            {
                // Each tag is the field number shifted left by 3 plus the wire type: 8 = 1<<3|0
                // (varint), 18 = 2<<3|2 (length-delimited), 26 = 3<<3|2, 32 = 4<<3|0.
                output.WriteRawTag(8);
                output.WriteInt32(ReqId);
            }
            if (HasAccount)
            {
                output.WriteRawTag(18);
                output.WriteString(Account);
            }
            if (HasModelCode)
            {
                output.WriteRawTag(26);
                output.WriteString(ModelCode);
            }
            if (HasConId)
            {
                output.WriteRawTag(32);
                output.WriteInt32(ConId);
            }
            if (_unknownFields != null)
            {
                _unknownFields.WriteTo(ref output);
            }
        }

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public int CalculateSize()
        {
            int size = 0;
            if (HasReqId)
            {
                // One byte covers the tag, because every tag here is below 128, plus the varint
                // size. ReqId = 5 adds 2 bytes, while a negative ReqId adds 11 because a negative
                // int32 takes a 10-byte varint.
                size += 1 + pb::CodedOutputStream.ComputeInt32Size(ReqId);
            }
            if (HasAccount)
            {
                // A string's size covers the tag, the length prefix and the UTF-8 bytes: Account =
                // "abc" adds 1 + 1 + 3 = 5.
                size += 1 + pb::CodedOutputStream.ComputeStringSize(Account);
            }
            if (HasModelCode)
            {
                size += 1 + pb::CodedOutputStream.ComputeStringSize(ModelCode);
            }
            if (HasConId)
            {
                size += 1 + pb::CodedOutputStream.ComputeInt32Size(ConId);
            }
            if (_unknownFields != null)
            {
                size += _unknownFields.CalculateSize();
            }
            return size;
        }

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public void MergeFrom(PnLSingleRequest other)
        {
            // A null source leaves this message unchanged.
            if (other == null)
            {
                return;
            }
            // Only fields present in other overwrite, so an unset field there keeps this message's
            // value; assigning through the property also marks the field present here.
            if (other.HasReqId)
            {
                ReqId = other.ReqId;
            }
            if (other.HasAccount)
            {
                Account = other.Account;
            }
            if (other.HasModelCode)
            {
                ModelCode = other.ModelCode;
            }
            if (other.HasConId)
            {
                ConId = other.ConId;
            }
            // Unknown fields from both messages are combined.
            _unknownFields = pb::UnknownFieldSet.MergeFrom(_unknownFields, other._unknownFields);
        }

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public void MergeFrom(pb::CodedInputStream input)
        {
            input.ReadRawMessage(this);
        }

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        void pb::IBufferMessage.InternalMergeFrom(ref pb::ParseContext input)
        {
            uint tag;
            // ReadTag returns 0 at the end of input, which ends the loop.
            while ((tag = input.ReadTag()) != 0)
            {
                // Wire type 4 marks the end of a group, so parsing stops there.
                if ((tag & 7) == 4)
                {
                    return;
                }
                switch (tag)
                {
                    default:
                        // Unrecognised tags are kept, not dropped. This includes a known field
                        // number that arrives with an unexpected wire type.
                        _unknownFields = pb::UnknownFieldSet.MergeFieldFrom(_unknownFields, ref input);
                        break;
                    case 8:
                        // Reading through the setter marks the field present even when the value
                        // read is 0. A field number that appears again overwrites the earlier
                        // value.
                        ReqId = input.ReadInt32();
                        break;
                    case 18:
                        Account = input.ReadString();
                        break;
                    case 26:
                        ModelCode = input.ReadString();
                        break;
                    case 32:
                        ConId = input.ReadInt32();
                        break;
                }
            }
        }
    }
}
