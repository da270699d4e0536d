/*
 * Holds one option-computation tick as a protobuf message: three int32 fields (request id, tick
 * type, attribute) and eight double fields, each with its own presence bit in _hasBits0. Setters
 * mark a field present, Clear methods unmark it, and getters return 0 for any unmarked field.
 * Writing goes WriteTo, then the protobuf library, then InternalWriteTo, which emits only present
 * fields in field-number order. Parsing goes MergeFrom(CodedInputStream), then InternalMergeFrom,
 * which routes each wire tag to a setter and keeps unrecognised tags in _unknownFields so they
 * survive a read-write round trip.
 */
using pb = global::Google.Protobuf;
using pbc = global::Google.Protobuf.Collections;
using pbr = global::Google.Protobuf.Reflection;

namespace IBApi.protobuf
{
    [global::System.Diagnostics.DebuggerDisplay("{ToString(),nq}")]
    public sealed class TickOptionComputation : pb::IMessage<TickOptionComputation>, pb::IBufferMessage
    {
        /// <summary>
        /// Shared factory behind Parser; each parse starts from a fresh empty instance made by the
        /// parameterless constructor.
        /// </summary>
        private static readonly pb::MessageParser<TickOptionComputation> _parser = new pb::MessageParser<TickOptionComputation>(() => new TickOptionComputation());
        /// <summary>
        /// Holds fields read from the wire that match no case in InternalMergeFrom; it stays null
        /// until the first such field, and hashing, sizing and writing touch it only when it is
        /// non-null.
        /// </summary>
        private pb::UnknownFieldSet _unknownFields;
        /// <summary>
        /// Presence mask with one bit per field: 1 for ReqId, 2 for TickType, 4 for TickAttrib, 8
        /// for ImpliedVol, then doubling up to 1024 for UndPrice. For example, setting only ReqId
        /// and Delta leaves 1 | 16 = 17.
        /// </summary>
        private int _hasBits0;

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public static pb::MessageParser<TickOptionComputation> Parser { get { return _parser; } }

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public static pbr::MessageDescriptor Descriptor
        {
            // Takes the first message type from the file descriptor held by
            // TickOptionComputationReflection; reflection-based formatting such as ToString
            // depends on it.
            get { return global::IBApi.protobuf.TickOptionComputationReflection.Descriptor.MessageTypes[0]; }
        }

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        pbr::MessageDescriptor pb::IMessage.Descriptor
        {
            // The explicit interface form lets IMessage consumers reach the same static
            // descriptor.
            get { return Descriptor; }
        }

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public TickOptionComputation()
        {
        }

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public TickOptionComputation(TickOptionComputation other) : this()
        {
            // The mask is copied together with the values. A cleared field's stale backing value
            // is copied too, but it stays hidden because its bit is off.
            _hasBits0 = other._hasBits0;
            reqId_ = other.reqId_;
            tickType_ = other.tickType_;
            tickAttrib_ = other.tickAttrib_;
            impliedVol_ = other.impliedVol_;
            delta_ = other.delta_;
            optPrice_ = other.optPrice_;
            pvDividend_ = other.pvDividend_;
            gamma_ = other.gamma_;
            vega_ = other.vega_;
            theta_ = other.theta_;
            undPrice_ = other.undPrice_;
            _unknownFields = pb::UnknownFieldSet.Clone(other._unknownFields);
        }

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public TickOptionComputation Clone()
        {
            return new TickOptionComputation(this);
        }

        /// <summary>
        /// Field number 1. Combined with wire type 0 (varint), it forms the tag (1 &lt;&lt; 3) | 0
        /// = 8 that InternalWriteTo and InternalMergeFrom use.
        /// </summary>
        public const int ReqIdFieldNumber = 1;
        private static readonly int ReqIdDefaultValue = 0;
        private int reqId_;
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public int ReqId
        {
            // The getter checks presence bit 1 rather than the backing field, so after ClearReqId
            // it reports 0 even though reqId_ still holds the old value.
            get { if ((_hasBits0 & 1) != 0) { return reqId_; } else { return ReqIdDefaultValue; } }
            set
            {
                // Any assignment, even of 0, marks the field present. An explicit 0 is therefore
                // serialized, while an unset field is not.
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
            // Only the bit is unset. reqId_ keeps its old value, which no getter exposes until a
            // setter replaces it.
            _hasBits0 &= ~1;
        }

        /// <summary>
        /// Field 2, varint, so the tag is (2 &lt;&lt; 3) | 0 = 16. It follows the same get, set and
        /// clear pattern as ReqId, using presence bit 2.
        /// </summary>
        public const int TickTypeFieldNumber = 2;
        private static readonly int TickTypeDefaultValue = 0;
        private int tickType_;
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public int TickType
        {
            get { if ((_hasBits0 & 2) != 0) { return tickType_; } else { return TickTypeDefaultValue; } }
            set
            {
                _hasBits0 |= 2;
                tickType_ = value;
            }
        }
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public bool HasTickType
        {
            get { return (_hasBits0 & 2) != 0; }
        }
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public void ClearTickType()
        {
            _hasBits0 &= ~2;
        }

        /// <summary>
        /// Field 3, varint, tag 24, presence bit 4.
        /// </summary>
        public const int TickAttribFieldNumber = 3;
        private static readonly int TickAttribDefaultValue = 0;
        private int tickAttrib_;
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public int TickAttrib
        {
            get { if ((_hasBits0 & 4) != 0) { return tickAttrib_; } else { return TickAttribDefaultValue; } }
            set
            {
                _hasBits0 |= 4;
                tickAttrib_ = value;
            }
        }
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public bool HasTickAttrib
        {
            get { return (_hasBits0 & 4) != 0; }
        }
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public void ClearTickAttrib()
        {
            _hasBits0 &= ~4;
        }

        /// <summary>
        /// Field 4 is a double sent as wire type 1 (fixed 64-bit). Its tag is (4 &lt;&lt; 3) | 1 =
        /// 33, and its payload always takes 8 bytes whatever the value.
        /// </summary>
        public const int ImpliedVolFieldNumber = 4;
        private static readonly double ImpliedVolDefaultValue = 0D;
        private double impliedVol_;
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public double ImpliedVol
        {
            get { if ((_hasBits0 & 8) != 0) { return impliedVol_; } else { return ImpliedVolDefaultValue; } }
            set
            {
                _hasBits0 |= 8;
                impliedVol_ = value;
            }
        }
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public bool HasImpliedVol
        {
            get { return (_hasBits0 & 8) != 0; }
        }
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public void ClearImpliedVol()
        {
            _hasBits0 &= ~8;
        }

        /// <summary>
        /// Field 5, fixed64, tag (5 &lt;&lt; 3) | 1 = 41, presence bit 16.
        /// </summary>
        public const int DeltaFieldNumber = 5;
        private static readonly double DeltaDefaultValue = 0D;
        private double delta_;
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public double Delta
        {
            get { if ((_hasBits0 & 16) != 0) { return delta_; } else { return DeltaDefaultValue; } }
            set
            {
                _hasBits0 |= 16;
                delta_ = value;
            }
        }
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public bool HasDelta
        {
            get { return (_hasBits0 & 16) != 0; }
        }
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public void ClearDelta()
        {
            _hasBits0 &= ~16;
        }

        /// <summary>
        /// Field 6, fixed64, tag 49, presence bit 32.
        /// </summary>
        public const int OptPriceFieldNumber = 6;
        private static readonly double OptPriceDefaultValue = 0D;
        private double optPrice_;
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public double OptPrice
        {
            get { if ((_hasBits0 & 32) != 0) { return optPrice_; } else { return OptPriceDefaultValue; } }
            set
            {
                _hasBits0 |= 32;
                optPrice_ = value;
            }
        }
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public bool HasOptPrice
        {
            get { return (_hasBits0 & 32) != 0; }
        }
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public void ClearOptPrice()
        {
            _hasBits0 &= ~32;
        }

        /// <summary>
        /// Field 7, fixed64, tag 57, presence bit 64.
        /// </summary>
        public const int PvDividendFieldNumber = 7;
        private static readonly double PvDividendDefaultValue = 0D;
        private double pvDividend_;
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public double PvDividend
        {
            get { if ((_hasBits0 & 64) != 0) { return pvDividend_; } else { return PvDividendDefaultValue; } }
            set
            {
                _hasBits0 |= 64;
                pvDividend_ = value;
            }
        }
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public bool HasPvDividend
        {
            get { return (_hasBits0 & 64) != 0; }
        }
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public void ClearPvDividend()
        {
            _hasBits0 &= ~64;
        }

        /// <summary>
        /// Field 8, fixed64, tag 65, presence bit 128.
        /// </summary>
        public const int GammaFieldNumber = 8;
        private static readonly double GammaDefaultValue = 0D;
        private double gamma_;
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public double Gamma
        {
            get { if ((_hasBits0 & 128) != 0) { return gamma_; } else { return GammaDefaultValue; } }
            set
            {
                _hasBits0 |= 128;
                gamma_ = value;
            }
        }
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public bool HasGamma
        {
            get { return (_hasBits0 & 128) != 0; }
        }
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public void ClearGamma()
        {
            _hasBits0 &= ~128;
        }

        /// <summary>
        /// Field 9, fixed64, tag 73, presence bit 256.
        /// </summary>
        public const int VegaFieldNumber = 9;
        private static readonly double VegaDefaultValue = 0D;
        private double vega_;
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public double Vega
        {
            get { if ((_hasBits0 & 256) != 0) { return vega_; } else { return VegaDefaultValue; } }
            set
            {
                _hasBits0 |= 256;
                vega_ = value;
            }
        }
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public bool HasVega
        {
            get { return (_hasBits0 & 256) != 0; }
        }
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public void ClearVega()
        {
            _hasBits0 &= ~256;
        }

        /// <summary>
        /// Field 10, fixed64, tag 81, presence bit 512.
        /// </summary>
        public const int ThetaFieldNumber = 10;
        private static readonly double ThetaDefaultValue = 0D;
        private double theta_;
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public double Theta
        {
            get { if ((_hasBits0 & 512) != 0) { return theta_; } else { return ThetaDefaultValue; } }
            set
            {
                _hasBits0 |= 512;
                theta_ = value;
            }
        }
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public bool HasTheta
        {
            get { return (_hasBits0 & 512) != 0; }
        }
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public void ClearTheta()
        {
            _hasBits0 &= ~512;
        }

        /// <summary>
        /// Field 11, fixed64, tag (11 &lt;&lt; 3) | 1 = 89, presence bit 1024, the highest bit this
        /// mask uses.
        /// </summary>
        public const int UndPriceFieldNumber = 11;
        private static readonly double UndPriceDefaultValue = 0D;
        private double undPrice_;
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public double UndPrice
        {
            get { if ((_hasBits0 & 1024) != 0) { return undPrice_; } else { return UndPriceDefaultValue; } }
            set
            {
                _hasBits0 |= 1024;
                undPrice_ = value;
            }
        }
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public bool HasUndPrice
        {
            get { return (_hasBits0 & 1024) != 0; }
        }
        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public void ClearUndPrice()
        {
            _hasBits0 &= ~1024;
        }

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public override bool Equals(object other)
        {
            // A null or differently typed object becomes null through the as cast, so it compares
            // unequal.
            return Equals(other as TickOptionComputation);
        }

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public bool Equals(TickOptionComputation other)
        {
            if (ReferenceEquals(other, null))
            {
                return false;
            }
            // The same-instance shortcut skips the field-by-field comparison.
            if (ReferenceEquals(other, this))
            {
                return true;
            }
            // Comparison goes through the getters, so presence itself is not compared: an unset
            // ReqId and one set to 0 both read as 0 here.
            if (ReqId != other.ReqId) return false;
            if (TickType != other.TickType) return false;
            if (TickAttrib != other.TickAttrib) return false;
            // Doubles are compared by bit pattern, so NaN equals a NaN with identical bits, while
            // 0.0 and -0.0 count as different.
            if (!pbc::ProtobufEqualityComparers.BitwiseDoubleEqualityComparer.Equals(ImpliedVol, other.ImpliedVol)) return false;
            if (!pbc::ProtobufEqualityComparers.BitwiseDoubleEqualityComparer.Equals(Delta, other.Delta)) return false;
            if (!pbc::ProtobufEqualityComparers.BitwiseDoubleEqualityComparer.Equals(OptPrice, other.OptPrice)) return false;
            if (!pbc::ProtobufEqualityComparers.BitwiseDoubleEqualityComparer.Equals(PvDividend, other.PvDividend)) return false;
            if (!pbc::ProtobufEqualityComparers.BitwiseDoubleEqualityComparer.Equals(Gamma, other.Gamma)) return false;
            if (!pbc::ProtobufEqualityComparers.BitwiseDoubleEqualityComparer.Equals(Vega, other.Vega)) return false;
            if (!pbc::ProtobufEqualityComparers.BitwiseDoubleEqualityComparer.Equals(Theta, other.Theta)) return false;
            if (!pbc::ProtobufEqualityComparers.BitwiseDoubleEqualityComparer.Equals(UndPrice, other.UndPrice)) return false;
            // Static object.Equals treats two null unknown-field sets as equal, and a null set
            // against a non-null one as unequal.
            return Equals(_unknownFields, other._unknownFields);
        }

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public override int GetHashCode()
        {
            // Starts at 1 and XORs in the hash of each present field, so absent fields contribute
            // nothing and the order of combining does not matter.
            int hash = 1;
            if (HasReqId) hash ^= ReqId.GetHashCode();
            if (HasTickType) hash ^= TickType.GetHashCode();
            if (HasTickAttrib) hash ^= TickAttrib.GetHashCode();
            // Uses the same bitwise double hashing as Equals, so doubles that the comparer treats
            // as equal also hash alike.
            if (HasImpliedVol) hash ^= pbc::ProtobufEqualityComparers.BitwiseDoubleEqualityComparer.GetHashCode(ImpliedVol);
            if (HasDelta) hash ^= pbc::ProtobufEqualityComparers.BitwiseDoubleEqualityComparer.GetHashCode(Delta);
            if (HasOptPrice) hash ^= pbc::ProtobufEqualityComparers.BitwiseDoubleEqualityComparer.GetHashCode(OptPrice);
            if (HasPvDividend) hash ^= pbc::ProtobufEqualityComparers.BitwiseDoubleEqualityComparer.GetHashCode(PvDividend);
            if (HasGamma) hash ^= pbc::ProtobufEqualityComparers.BitwiseDoubleEqualityComparer.GetHashCode(Gamma);
            if (HasVega) hash ^= pbc::ProtobufEqualityComparers.BitwiseDoubleEqualityComparer.GetHashCode(Vega);
            if (HasTheta) hash ^= pbc::ProtobufEqualityComparers.BitwiseDoubleEqualityComparer.GetHashCode(Theta);
            if (HasUndPrice) hash ^= pbc::ProtobufEqualityComparers.BitwiseDoubleEqualityComparer.GetHashCode(UndPrice);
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
            // Renders the message as diagnostic JSON; the DebuggerDisplay attribute on the class
            // shows this text in the debugger.
            return pb::JsonFormatter.ToDiagnosticString(this);
        }

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public void WriteTo(pb::CodedOutputStream output)
        {
            // Hands off to the protobuf library, which calls InternalWriteTo below with a
            // buffer-based write context.
            output.WriteRawMessage(this);
        }

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        void pb::IBufferMessage.InternalWriteTo(ref pb::WriteContext output)
        {
            // Each field is written only when its presence bit is set, in ascending field number.
            // Its one-byte raw tag combines field number and wire type, for example 8 for ReqId.
            if (HasReqId)
            {
                output.WriteRawTag(8);
                // WriteInt32 writes a varint. A negative value is sign-extended to 64 bits and
                // takes 10 bytes, which CalculateSize also accounts for.
                output.WriteInt32(ReqId);
            }
            if (HasTickType)
            {
                output.WriteRawTag(16);
                output.WriteInt32(TickType);
            }
            if (HasTickAttrib)
            {
                output.WriteRawTag(24);
                output.WriteInt32(TickAttrib);
            }
            if (HasImpliedVol)
            {
                output.WriteRawTag(33);
                // A double goes out as 8 little-endian bytes after tag 33.
                output.WriteDouble(ImpliedVol);
            }
            if (HasDelta)
            {
                output.WriteRawTag(41);
                output.WriteDouble(Delta);
            }
            if (HasOptPrice)
            {
                output.WriteRawTag(49);
                output.WriteDouble(OptPrice);
            }
            if (HasPvDividend)
            {
                output.WriteRawTag(57);
                output.WriteDouble(PvDividend);
            }
            if (HasGamma)
            {
                output.WriteRawTag(65);
                output.WriteDouble(Gamma);
            }
            if (HasVega)
            {
                output.WriteRawTag(73);
                output.WriteDouble(Vega);
            }
            if (HasTheta)
            {
                output.WriteRawTag(81);
                output.WriteDouble(Theta);
            }
            if (HasUndPrice)
            {
                output.WriteRawTag(89);
                output.WriteDouble(UndPrice);
            }
            // Unknown fields are appended after all known fields, so data the parser did not
            // recognise is re-emitted unchanged.
            if (_unknownFields != null)
            {
                _unknownFields.WriteTo(ref output);
            }
        }

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public int CalculateSize()
        {
            // Mirrors InternalWriteTo field for field. Every tag fits in one byte because every
            // field number here is below 16.
            int size = 0;
            if (HasReqId)
            {
                // Worked example: ReqId = 5 costs 1 tag byte plus 1 varint byte = 2; ReqId = 300
                // costs 1 + 2 = 3; a negative ReqId costs 1 + 10 = 11.
                size += 1 + pb::CodedOutputStream.ComputeInt32Size(ReqId);
            }
            if (HasTickType)
            {
                size += 1 + pb::CodedOutputStream.ComputeInt32Size(TickType);
            }
            if (HasTickAttrib)
            {
                size += 1 + pb::CodedOutputStream.ComputeInt32Size(TickAttrib);
            }
            if (HasImpliedVol)
            {
                // One tag byte plus a fixed 8-byte double, whatever the value. With all eleven
                // fields set and small non-negative ints, the total is 3 * 2 + 8 * 9 = 78 bytes.
                size += 1 + 8;
            }
            if (HasDelta)
            {
                size += 1 + 8;
            }
            if (HasOptPrice)
            {
                size += 1 + 8;
            }
            if (HasPvDividend)
            {
                size += 1 + 8;
            }
            if (HasGamma)
            {
                size += 1 + 8;
            }
            if (HasVega)
            {
                size += 1 + 8;
            }
            if (HasTheta)
            {
                size += 1 + 8;
            }
            if (HasUndPrice)
            {
                size += 1 + 8;
            }
            if (_unknownFields != null)
            {
                size += _unknownFields.CalculateSize();
            }
            return size;
        }

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public void MergeFrom(TickOptionComputation other)
        {
            // Merging null is a no-op rather than an error.
            if (other == null)
            {
                return;
            }
            // Only fields present in other overwrite this message; fields absent there keep their
            // current value and presence. Assigning through the setters also marks each copied
            // field present here.
            if (other.HasReqId)
            {
                ReqId = other.ReqId;
            }
            if (other.HasTickType)
            {
                TickType = other.TickType;
            }
            if (other.HasTickAttrib)
            {
                TickAttrib = other.TickAttrib;
            }
            if (other.HasImpliedVol)
            {
                ImpliedVol = other.ImpliedVol;
            }
            if (other.HasDelta)
            {
                Delta = other.Delta;
            }
            if (other.HasOptPrice)
            {
                OptPrice = other.OptPrice;
            }
            if (other.HasPvDividend)
            {
                PvDividend = other.PvDividend;
            }
            if (other.HasGamma)
            {
                Gamma = other.Gamma;
            }
            if (other.HasVega)
            {
                Vega = other.Vega;
            }
            if (other.HasTheta)
            {
                Theta = other.Theta;
            }
            if (other.HasUndPrice)
            {
                UndPrice = other.UndPrice;
            }
            // Unknown fields from both messages are combined rather than one set replacing the
            // other.
            _unknownFields = pb::UnknownFieldSet.MergeFrom(_unknownFields, other._unknownFields);
        }

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        public void MergeFrom(pb::CodedInputStream input)
        {
            // The library routes this to InternalMergeFrom. Fields already set here are
            // overwritten only by fields present in the input.
            input.ReadRawMessage(this);
        }

        [global::System.Diagnostics.DebuggerNonUserCode]
        [global::System.CodeDom.Compiler.GeneratedCode("protoc", null)]
        void pb::IBufferMessage.InternalMergeFrom(ref pb::ParseContext input)
        {
            uint tag;
            // ReadTag returns 0 at end of input, which ends the loop. A field repeated in the
            // input overwrites the earlier value, so the last occurrence wins.
            while ((tag = input.ReadTag()) != 0)
            {
                // Wire type 4 marks the end of a group; when this message is parsed as a group,
                // that tag means its own data is complete.
                if ((tag & 7) == 4)
                {
                    return;
                }
                switch (tag)
                {
                    default:
                        // Any tag not listed is kept rather than dropped. For example, field 1
                        // arriving with wire type 2 has tag (1 << 3) | 2 = 10 and lands here, not
                        // in ReqId.
                        _unknownFields = pb::UnknownFieldSet.MergeFieldFrom(_unknownFields, ref input);
                        break;
                    case 8:
                        // Tag 8 is field 1 as a varint; the setter also sets presence bit 1.
                        ReqId = input.ReadInt32();
                        break;
                    case 16:
                        TickType = input.ReadInt32();
                        break;
                    case 24:
                        TickAttrib = input.ReadInt32();
                        break;
                    case 33:
                        // Tag 33 is field 4 as fixed64; eight bytes are read as a double.
                        ImpliedVol = input.ReadDouble();
                        break;
                    case 41:
                        Delta = input.ReadDouble();
                        break;
                    case 49:
                        OptPrice = input.ReadDouble();
                        break;
                    case 57:
                        PvDividend = input.ReadDouble();
                        break;
                    case 65:
                        Gamma = input.ReadDouble();
                        break;
                    case 73:
                        Vega = input.ReadDouble();
                        break;
                    case 81:
                        Theta = input.ReadDouble();
                        break;
                    case 89:
                        // Tag 89 is field 11, the last known field.
                        UndPrice = input.ReadDouble();
                        break;
                }
            }
        }
    }
}
