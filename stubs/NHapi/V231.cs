// Stand-in for NHapi.Model.V231 (HL7 v2.3.1 model): the REF_I12 message, its segments
// (MSH, RF1, PRD, PID, PV1, OBR, OBX) and the datatypes HL7_VelviTia fills, with the
// field and component positions of HL7 v2.3.1.
using System;
using System.Collections.Generic;
using NHapi.Base.Model;

namespace NHapi.Model.V231.Datatype
{
    public class ST : AbstractPrimitive { public ST(IMessage m) : base(m) { } }
    public class ID : AbstractPrimitive { public ID(IMessage m) : base(m) { } }
    public class IS : AbstractPrimitive { public IS(IMessage m) : base(m) { } }
    public class SI : AbstractPrimitive { public SI(IMessage m) : base(m) { } }
    public class NM : AbstractPrimitive { public NM(IMessage m) : base(m) { } }
    /// <summary>Formatted text.</summary>
    public class FT : AbstractPrimitive { public FT(IMessage m) : base(m) { } }

    /// <summary>The time of a TS, as yyyyMMdd[HHmm[ss]][+zzzz].</summary>
    public class TSComponentOne : AbstractPrimitive
    {
        public TSComponentOne(IMessage m) : base(m) { }
        public void SetShortDate(DateTime value) => Value = value.ToString("yyyyMMdd");
    }

    public class TS : AbstractComposite
    {
        public TS(IMessage m) : base(m, () => new TSComponentOne(m), () => new ST(m)) { }
        public TSComponentOne TimeOfAnEvent => Component<TSComponentOne>(1);
    }

    public class HD : AbstractComposite
    {
        public HD(IMessage m) : base(m, () => new IS(m), () => new ST(m), () => new ID(m)) { }
        public IS NamespaceID => Component<IS>(1);
        public ST UniversalID => Component<ST>(2);
        public ID UniversalIDType => Component<ID>(3);
    }

    public class EI : AbstractComposite
    {
        public EI(IMessage m) : base(m, () => new ST(m), () => new IS(m), () => new ST(m), () => new ID(m)) { }
        public ST EntityIdentifier => Component<ST>(1);
        public IS NamespaceID => Component<IS>(2);
        public ST UniversalID => Component<ST>(3);
        public ID UniversalIDType => Component<ID>(4);
    }

    public class MSG : AbstractComposite
    {
        public MSG(IMessage m) : base(m, () => new ID(m), () => new ID(m), () => new ID(m)) { }
        public ID MessageType => Component<ID>(1);
        public ID TriggerEvent => Component<ID>(2);
        public ID MessageStructure => Component<ID>(3);
    }

    public class PT : AbstractComposite
    {
        public PT(IMessage m) : base(m, () => new ID(m), () => new ID(m)) { }
        public ID ProcessingID => Component<ID>(1);
    }

    public class VID : AbstractComposite
    {
        public VID(IMessage m) : base(m, () => new ID(m), () => new CE(m), () => new CE(m)) { }
        public ID VersionID => Component<ID>(1);
    }

    /// <summary>Coded element.</summary>
    public class CE : AbstractComposite
    {
        public CE(IMessage m) : base(m, () => new ST(m), () => new ST(m), () => new IS(m), () => new ST(m), () => new ST(m), () => new IS(m)) { }
        public ST Identifier => Component<ST>(1);
        public ST Text => Component<ST>(2);
        public IS NameOfCodingSystem => Component<IS>(3);
        public ST AlternateIdentifier => Component<ST>(4);
        public ST AlternateText => Component<ST>(5);
        public IS NameOfAlternateCodingSystem => Component<IS>(6);
    }

    public class CX : AbstractComposite
    {
        public CX(IMessage m) : base(m, () => new ST(m), () => new ST(m), () => new ID(m), () => new HD(m), () => new IS(m), () => new HD(m)) { }
        public ST ID => Component<ST>(1);
        public HD AssigningAuthority => Component<HD>(4);
        public IS IdentifierTypeCode => Component<IS>(5);
        public HD AssigningFacility => Component<HD>(6);
    }

    /// <summary>Family name.</summary>
    public class FN : AbstractComposite
    {
        public FN(IMessage m) : base(m, () => new ST(m), () => new ST(m)) { }
        public ST FamilyName => Component<ST>(1);
    }

    /// <summary>Person name.</summary>
    public class XPN : AbstractComposite
    {
        public XPN(IMessage m) : base(m, () => new FN(m), () => new ST(m), () => new ST(m), () => new ST(m), () => new ST(m), () => new IS(m), () => new ID(m)) { }
        public FN FamilyLastName => Component<FN>(1);
        public ST GivenName => Component<ST>(2);
        public ST MiddleInitialOrName => Component<ST>(3);
        public ST SuffixEgJRorIII => Component<ST>(4);
        public ST PrefixEgDR => Component<ST>(5);
    }

    /// <summary>Address.</summary>
    public class XAD : AbstractComposite
    {
        public XAD(IMessage m) : base(m, () => new ST(m), () => new ST(m), () => new ST(m), () => new ST(m), () => new ST(m), () => new ID(m), () => new ID(m)) { }
        public ST StreetAddress => Component<ST>(1);
        public ST OtherDesignation => Component<ST>(2);
        public ST City => Component<ST>(3);
        public ST StateOrProvince => Component<ST>(4);
        public ST ZipOrPostalCode => Component<ST>(5);
        public ID Country => Component<ID>(6);
        public ID AddressType => Component<ID>(7);
    }

    /// <summary>Person with an identifier (doctor, provider).</summary>
    public class XCN : AbstractComposite
    {
        public XCN(IMessage m) : base(m, () => new ST(m), () => new FN(m), () => new ST(m), () => new ST(m), () => new ST(m), () => new ST(m),
            () => new IS(m), () => new IS(m), () => new HD(m), () => new ID(m), () => new ST(m), () => new ID(m), () => new IS(m)) { }
        public ST IDNumber => Component<ST>(1);
        public FN FamilyLastName => Component<FN>(2);
        public ST GivenName => Component<ST>(3);
        public ST MiddleInitialOrName => Component<ST>(4);
        public ST PrefixEgDR => Component<ST>(6);
        public HD AssigningAuthority => Component<HD>(9);
        public ID NameTypeCode => Component<ID>(10);
        public IS IdentifierTypeCode => Component<IS>(13);
    }

    /// <summary>Practitioner identifier.</summary>
    public class PI : AbstractComposite
    {
        public PI(IMessage m) : base(m, () => new ST(m), () => new IS(m), () => new ST(m)) { }
        public ST IDNumber => Component<ST>(1);
        public IS TypeOfIDNumber => Component<IS>(2);
    }

    /// <summary>Composite ID number and name.</summary>
    public class CN : AbstractComposite
    {
        public CN(IMessage m) : base(m, () => new ST(m), () => new ST(m), () => new ST(m)) { }
        public ST IDNumber => Component<ST>(1);
        public ST FamilyName => Component<ST>(2);
        public ST GivenName => Component<ST>(3);
    }

    /// <summary>Name with date and location.</summary>
    public class NDL : AbstractComposite
    {
        public NDL(IMessage m) : base(m, () => new CN(m), () => new TS(m), () => new TS(m)) { }
        public CN Name => Component<CN>(1);
    }
}

namespace NHapi.Model.V231.Segment
{
    using NHapi.Model.V231.Datatype;

    public class MSH : AbstractSegment
    {
        /// <summary>
        /// Only the first 17 MSH fields are defined here. The v2.3.1 MSH also has MSH-18 (character
        /// set) and MSH-19 (principal language), which NHapi's MSH offers and this one cannot hold.
        /// </summary>
        public MSH(IMessage m) : base(m, "MSH", x => new ST(x), x => new ST(x), x => new HD(x), x => new HD(x), x => new HD(x), x => new HD(x),
            x => new TS(x), x => new ST(x), x => new MSG(x), x => new ST(x), x => new PT(x), x => new VID(x), x => new NM(x), x => new ST(x),
            x => new ID(x), x => new ID(x), x => new ID(x)) { }
        public ST FieldSeparator => Field<ST>(1);
        public ST EncodingCharacters => Field<ST>(2);
        public HD SendingApplication => Field<HD>(3);
        public HD SendingFacility => Field<HD>(4);
        public HD ReceivingApplication => Field<HD>(5);
        public HD ReceivingFacility => Field<HD>(6);
        public TS DateTimeOfMessage => Field<TS>(7);
        public MSG MessageType => Field<MSG>(9);
        public ST MessageControlID => Field<ST>(10);
        public PT ProcessingID => Field<PT>(11);
        public VID VersionID => Field<VID>(12);
        public ID CountryCode => Field<ID>(17);

        /// <summary>MSH-1 is the field separator itself and MSH-2 the other delimiters, written as they are.</summary>
        public override string Encode(NHapi.Base.Parser.EncodingCharacters enc)
        {
            var rest = new List<string>(EncodeFields(enc, 2));
            while (rest.Count > 0 && rest[rest.Count - 1].Length == 0) rest.RemoveAt(rest.Count - 1);
            rest.Insert(0, enc.ToString());
            return "MSH" + enc.FieldSeparator + string.Join(enc.FieldSeparator.ToString(), rest);
        }
    }

    public class RF1 : AbstractSegment
    {
        public RF1(IMessage m) : base(m, "RF1", x => new CE(x), x => new CE(x), x => new CE(x), x => new CE(x), x => new CE(x), x => new EI(x), x => new TS(x)) { }
        public CE ReferralStatus => Field<CE>(1);
        public CE ReferralPriority => Field<CE>(2);
        public CE ReferralType => Field<CE>(3);
        public CE ReferralCategory => Field<CE>(5);
        public EI OriginatingReferralIdentifier => Field<EI>(6);
        public TS EffectiveDate => Field<TS>(7);
    }

    public class PRD : AbstractSegment
    {
        public PRD(IMessage m) : base(m, "PRD", x => new CE(x), x => new XPN(x), x => new XAD(x), x => new ST(x), x => new ST(x), x => new CE(x), x => new PI(x)) { }
        /// <summary>
        /// Asking for a repetition past the last one makes it here, along with every repetition
        /// before it. NHapi's segment throws an HL7Exception when the repetition number is greater
        /// than the number of repetitions that already exist.
        /// </summary>
        public CE GetProviderRole(int rep) => Field<CE>(1, rep);
        public XPN GetProviderName(int rep) => Field<XPN>(2, rep);
        public PI GetProviderIdentifiers(int rep) => Field<PI>(7, rep);
    }

    public class PID : AbstractSegment
    {
        /// <summary>
        /// Only the first 11 PID fields are defined here. NHapi's v2.3.1 PID carries every field of
        /// the segment, such as phone numbers and the patient account number.
        /// </summary>
        public PID(IMessage m) : base(m, "PID", x => new SI(x), x => new CX(x), x => new CX(x), x => new CX(x), x => new XPN(x), x => new XPN(x),
            x => new TS(x), x => new IS(x), x => new XPN(x), x => new CE(x), x => new XAD(x)) { }
        public SI SetIDPID => Field<SI>(1);
        public CX PatientID => Field<CX>(2);
        public XPN GetPatientName(int rep) => Field<XPN>(5, rep);
        public TS DateTimeOfBirth => Field<TS>(7);
        public IS Sex => Field<IS>(8);
        public XAD GetPatientAddress(int rep) => Field<XAD>(11, rep);
    }

    public class PV1 : AbstractSegment
    {
        /// <summary>
        /// Only the first 9 PV1 fields are defined here. The v2.3.1 PV1 has many more, such as
        /// hospital service and visit number.
        /// </summary>
        public PV1(IMessage m) : base(m, "PV1", x => new SI(x), x => new IS(x), x => new ST(x), x => new IS(x), x => new CX(x), x => new ST(x),
            x => new XCN(x), x => new XCN(x), x => new XCN(x)) { }
        public SI SetIDPV1 => Field<SI>(1);
        public XCN GetReferringDoctor(int rep) => Field<XCN>(8, rep);
        public XCN GetConsultingDoctor(int rep) => Field<XCN>(9, rep);
    }

    public class OBR : AbstractSegment
    {
        /// <summary>
        /// Only the first 32 OBR fields are defined here. NHapi's v2.3.1 OBR carries the rest of
        /// the segment too.
        /// </summary>
        public OBR(IMessage m) : base(m, "OBR", x => new SI(x), x => new EI(x), x => new EI(x), x => new CE(x), x => new ID(x), x => new TS(x),
            x => new TS(x), x => new TS(x), x => new ST(x), x => new XCN(x), x => new ID(x), x => new CE(x), x => new ST(x), x => new TS(x),
            x => new ST(x), x => new XCN(x), x => new ST(x), x => new ST(x), x => new ST(x), x => new ST(x), x => new ST(x), x => new TS(x),
            x => new ST(x), x => new ID(x), x => new ID(x), x => new ST(x), x => new ST(x), x => new XCN(x), x => new ST(x), x => new ID(x),
            x => new CE(x), x => new NDL(x)) { }
        public SI SetIDOBR => Field<SI>(1);
        public EI FillerOrderNumber => Field<EI>(3);
        public CE UniversalServiceID => Field<CE>(4);
        public TS ObservationDateTime => Field<TS>(7);
        public XCN GetOrderingProvider(int rep) => Field<XCN>(16, rep);
        public ID DiagnosticServSectID => Field<ID>(24);
        public ID ResultStatus => Field<ID>(25);
        public NDL PrincipalResultInterpreter => Field<NDL>(32);
    }

    public class OBX : AbstractSegment
    {
        /// <summary>
        /// Only the first 11 of the 17 v2.3.1 OBX fields are defined here. OBX-14 (date/time of the
        /// observation) through OBX-17 (observation method) cannot be set.
        /// </summary>
        public OBX(IMessage m) : base(m, "OBX", x => new SI(x), x => new ID(x), x => new CE(x), x => new ST(x), x => new Varies(x), x => new CE(x),
            x => new ST(x), x => new ID(x), x => new NM(x), x => new ID(x), x => new ID(x)) { }
        public SI SetIDOBX => Field<SI>(1);
        public ID ValueType => Field<ID>(2);
        public CE ObservationIdentifier => Field<CE>(3);
        public ST ObservationSubID => Field<ST>(4);
        public Varies GetObservationValue(int rep) => Field<Varies>(5, rep);
        public ID ObservationResultStatus => Field<ID>(11);
    }
}

namespace NHapi.Model.V231.Group
{
    using NHapi.Model.V231.Segment;

    public class REF_I12_PROVIDER : AbstractGroup
    {
        /// <summary>
        /// Only PRD is held here. In the v2.3.1 REF_I12 a provider may be followed by CTD contact
        /// segments.
        /// </summary>
        public REF_I12_PROVIDER(IMessage m) { PRD = new PRD(m); Part(() => One(PRD)); }
        public PRD PRD { get; }
    }

    public class REF_I12_PATIENT_VISIT : AbstractGroup
    {
        /// <summary>
        /// Only PV1 is held here. The v2.3.1 group also allows an optional PV2 after it.
        /// </summary>
        public REF_I12_PATIENT_VISIT(IMessage m) { PV1 = new PV1(m); Part(() => One(PV1)); }
        public PV1 PV1 { get; }
    }

    public class REF_I12_RESULTS_NOTES : AbstractGroup
    {
        public REF_I12_RESULTS_NOTES(IMessage m) { OBX = new OBX(m); Part(() => One(OBX)); }
        public OBX OBX { get; }
    }

    public class REF_I12_OBSERVATION : AbstractGroup
    {
        /// <summary>
        /// The v2.3.1 structure allows NTE notes after OBR and after each OBX, but this group and
        /// its results hold no NTE.
        /// </summary>
        private readonly IMessage _message;
        private readonly List<REF_I12_RESULTS_NOTES> _results = new List<REF_I12_RESULTS_NOTES>();
        public REF_I12_OBSERVATION(IMessage m)
        {
            _message = m;
            OBR = new OBR(m);
            Part(() => One(OBR));
            Part(() => _results);
        }
        public OBR OBR { get; }
        public REF_I12_RESULTS_NOTES GetRESULTS_NOTES(int rep) => Repetition(_results, rep, () => new REF_I12_RESULTS_NOTES(_message));
    }
}

namespace NHapi.Model.V231.Message
{
    using NHapi.Model.V231.Group;
    using NHapi.Model.V231.Segment;

    /// <summary>Patient referral (REF^I12): MSH, RF1, {PRD}, PID, {OBR {OBX}}, PV1.</summary>
    public class REF_I12 : AbstractMessage
    {
        private readonly List<REF_I12_PROVIDER> _providers = new List<REF_I12_PROVIDER>();
        private readonly List<REF_I12_OBSERVATION> _observations = new List<REF_I12_OBSERVATION>();

        /// <summary>
        /// The v2.3.1 REF_I12 also has optional NK1, GT1, insurance, ACC, DG1, DRG, AL1, procedure
        /// and NTE parts, which this message leaves out, so they can never be encoded.
        /// </summary>
        public REF_I12()
        {
            MSH = new MSH(this);
            RF1 = new RF1(this);
            PID = new PID(this);
            PATIENT_VISIT = new REF_I12_PATIENT_VISIT(this);
            Part(() => One(MSH));
            Part(() => One(RF1));
            Part(() => _providers);
            Part(() => One(PID));
            Part(() => _observations);
            Part(() => One(PATIENT_VISIT));
        }

        public MSH MSH { get; }
        public RF1 RF1 { get; }
        public PID PID { get; }
        public REF_I12_PATIENT_VISIT PATIENT_VISIT { get; }
        /// <summary>
        /// A provider or observation repetition past the end is made here together with the ones
        /// before it. NHapi's group throws when the repetition number is greater than the count of
        /// existing repetitions.
        /// </summary>
        public REF_I12_PROVIDER GetPROVIDER(int rep) => Repetition(_providers, rep, () => new REF_I12_PROVIDER(this));
        public REF_I12_OBSERVATION GetOBSERVATION(int rep) => Repetition(_observations, rep, () => new REF_I12_OBSERVATION(this));
    }
}
