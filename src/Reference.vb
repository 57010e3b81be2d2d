' Defines the record types that carry clinic, roster, statewide-list, product, benefit,
' waiting-list and family-search data across a data contract boundary. Each class is a property
' bag: a private field backs each public property marked DataMember, and the getters and setters
' only read or write that field, with no checks, defaults or derived values. The serializer reads
' and writes values through those properties under the contract Name and Namespace given on each
' class, after any data members that the WICBusinessObject base declares. Only StateRx refers to
' another type here, holding two arrays of SRxContents. No method has to be called in any order.
Imports System.Runtime.Serialization


''' <summary>
''' The serializer matches on the Name and Namespace strings in DataContractAttribute, not on the VB
''' class name. Both sides must use the same pair, so changing either string breaks exchange of
''' StateRx with peers that keep the old one. Renaming only the VB class leaves the wire format
''' unchanged.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="StateRx", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>  _
Public Class StateRx
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject
    
    ''' <summary>
    ''' Guid is a value type, so a StateRx whose ID element is missing from incoming data keeps the
    ''' type's default Guid instead of Nothing. Nothing in this class creates or checks an ID.
    ''' </summary>
    Private IDField As System.Guid
    
    ''' <summary>
    ''' This Date is not nullable. The serializer runs no constructor, so when the element is absent
    ''' the field stays at Date.MinValue, and callers cannot tell "not sent" from that value. A Date
    ''' also carries its Kind (Utc, Local or Unspecified) on the wire, unlike the DateTimeOffset
    ''' members further down, which carry an explicit offset.
    ''' </summary>
    Private InsertDtField As Date
    
    ''' <summary>
    ''' Stored exactly as given. Nothing here fills it in, so the code that builds a StateRx must
    ''' set it before sending if the receiving side expects a value.
    ''' </summary>
    Private InsertStfpIDField As System.Guid
    
    ''' <summary>
    ''' This array is separate from SRxContentsListField, and no code here keeps the two disjoint,
    ''' so one SRxContents can sit in both. Either array may be Nothing or empty. These travel
    ''' differently: Nothing is written as a nil element, and an empty array as an element with no
    ''' children.
    ''' </summary>
    Private SRxContentsDeletedListField() As SRxContents
    
    Private SRxContentsListField() As SRxContents
    
    ''' <summary>
    ''' A DataMember with no Name takes the property name, ID, as its element name. IsRequired
    ''' defaults to False, so renaming the property makes a peer that still uses the old name
    ''' silently ignore the element and leave the default value in place.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.IDField
        End Get
        Set
            Me.IDField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Members with no Order are written in ordinal name order, not declaration order: ID,
    ''' InsertDt, InsertStfpID, SRxContentsDeletedList, SRxContentsList. A new member is slotted in
    ''' by its name, so one called Notes would be written between InsertStfpID and
    ''' SRxContentsDeletedList.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property InsertDt() As Date
        Get
            Return Me.InsertDtField
        End Get
        Set
            Me.InsertDtField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property InsertStfpID() As System.Guid
        Get
            Return Me.InsertStfpIDField
        End Get
        Set
            Me.InsertStfpIDField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The getter returns the stored array itself, and the setter keeps the caller's array
    ''' reference rather than a copy. Changes the caller later makes to that array's slots are
    ''' therefore seen through this property and in the next serialization.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property SRxContentsDeletedList() As SRxContents()
        Get
            Return Me.SRxContentsDeletedListField
        End Get
        Set
            Me.SRxContentsDeletedListField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Each element is written in full under the SRxContents contract. A slot holding Nothing is
    ''' written as a nil entry, not skipped, so code reading the array back must allow for Nothing
    ''' items.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property SRxContentsList() As SRxContents()
        Get
            Return Me.SRxContentsListField
        End Get
        Set
            Me.SRxContentsListField = value
        End Set
    End Property
End Class

''' <summary>
''' Because StateRx and SRxContents are both data contracts, a StateRx is written as one nested
''' document with its lists inside. By default the serializer does not preserve object references,
''' so one SRxContents instance placed in both arrays is written twice and read back as two separate
''' objects.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="SRxContents", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>  _
Public Class SRxContents
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject
    
    ''' <summary>
    ''' Byte limits the value to 0 through 255. Under VB's default integer checking, converting a
    ''' larger number, for example CByte(300), throws OverflowException before anything reaches this
    ''' field.
    ''' </summary>
    Private FISeqNrField As Byte
    
    Private IDField As System.Guid
    
    Private InsertDtField As Date
    
    Private InsertStfpIDField As System.Guid
    
    ''' <summary>
    ''' Not nullable, unlike OPCon_ID in ProductContainer or BFPC_ID in BFPCAssignment, so "no
    ''' value" cannot be sent as Nothing. An unset SFI_ID travels as the default Guid.
    ''' </summary>
    Private SFI_IDField As System.Guid
    
    ''' <summary>
    ''' This is a plain Guid value, not a reference. Nothing here requires it to equal the ID of the
    ''' StateRx whose array holds this item. Code that builds those arrays must set it itself if the
    ''' other side relies on that match.
    ''' </summary>
    Private SRx_IDField As System.Guid
    
    ''' <summary>
    ''' Written first in this contract because ordinal ordering puts "FISeqNr" ahead of "ID" ('F'
    ''' sorts before 'I'). The position comes from the spelling alone.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FISeqNr() As Byte
        Get
            Return Me.FISeqNrField
        End Get
        Set
            Me.FISeqNrField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.IDField
        End Get
        Set
            Me.IDField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property InsertDt() As Date
        Get
            Return Me.InsertDtField
        End Get
        Set
            Me.InsertDtField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property InsertStfpID() As System.Guid
        Get
            Return Me.InsertStfpIDField
        End Get
        Set
            Me.InsertStfpIDField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property SFI_ID() As System.Guid
        Get
            Return Me.SFI_IDField
        End Get
        Set
            Me.SFI_IDField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property SRx_ID() As System.Guid
        Get
            Return Me.SRx_IDField
        End Get
        Set
            Me.SRx_IDField = value
        End Set
    End Property
End Class

''' <summary>
''' Stepping into these properties while debugging passes over the accessors rather than entering
''' them, because of DebuggerStepThroughAttribute. To watch a value change, inspect the backing
''' field. This class has the same shape as ClinicRosterMember except for the family key.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="ClinicRosterFamily", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>  _
Public Class ClinicRosterFamily
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject
    
    Private Cln_IDField As System.Guid
    
    ''' <summary>
    ''' Nullable: Nothing is written as a nil element, since EmitDefaultValue defaults to True, and
    ''' a missing or nil element reads back as Nothing. Callers must test HasValue before reading
    ''' Value, which throws InvalidOperationException when empty.
    ''' </summary>
    Private FFFamilyIDField As Global.System.Nullable(Of Integer)
    
    Private IDField As System.Guid
    
    Private InsertDtField As Date
    
    Private InsertStfpIDField As System.Guid
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Cln_ID() As System.Guid
        Get
            Return Me.Cln_IDField
        End Get
        Set
            Me.Cln_IDField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FFFamilyID() As Global.System.Nullable(Of Integer)
        Get
            Return Me.FFFamilyIDField
        End Get
        Set
            Me.FFFamilyIDField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.IDField
        End Get
        Set
            Me.IDField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property InsertDt() As Date
        Get
            Return Me.InsertDtField
        End Get
        Set
            Me.InsertDtField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property InsertStfpID() As System.Guid
        Get
            Return Me.InsertStfpIDField
        End Get
        Set
            Me.InsertStfpIDField = value
        End Set
    End Property
End Class

''' <summary>
''' Members go out as Cln_ID, FFMemberID, ID, InsertDt, InsertStfpID. Ordinal comparison ranks
''' uppercase before lowercase, so "Cln_ID" precedes "FFMemberID" ('C' before 'F'), and "FFMemberID"
''' precedes "ID" ('F' before 'I').
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="ClinicRosterMember", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>  _
Public Class ClinicRosterMember
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject
    
    Private Cln_IDField As System.Guid
    
    ''' <summary>
    ''' A plain Integer, unlike FFFamilyID in ClinicRosterFamily, which is nullable. An absent
    ''' element reads back as 0, which cannot be told apart from an explicit 0.
    ''' </summary>
    Private FFMemberIDField As Integer
    
    Private IDField As System.Guid
    
    Private InsertDtField As Date
    
    Private InsertStfpIDField As System.Guid
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Cln_ID() As System.Guid
        Get
            Return Me.Cln_IDField
        End Get
        Set
            Me.Cln_IDField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FFMemberID() As Integer
        Get
            Return Me.FFMemberIDField
        End Get
        Set
            Me.FFMemberIDField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.IDField
        End Get
        Set
            Me.IDField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property InsertDt() As Date
        Get
            Return Me.InsertDtField
        End Get
        Set
            Me.InsertDtField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property InsertStfpID() As System.Guid
        Get
            Return Me.InsertStfpIDField
        End Get
        Set
            Me.InsertStfpIDField = value
        End Set
    End Property
End Class

''' <summary>
''' Apart from ID, InsertDt and FFMemberID, every member is a String or a Nullable. A partly filled
''' record therefore serializes without error and writes a nil element for each member left unset.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="StatewideList", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>  _
Public Class StatewideList
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject
    
    ''' <summary>
    ''' Free text. This class checks no length, characters or allowed values here, or in the other
    ''' code strings such as SexCd and WICStatusCd.
    ''' </summary>
    Private ApplicationTypeCdField As String
    
    ''' <summary>
    ''' This is a DateTimeOffset, while FamilySearchResult.BirthDt is a Nullable(Of Date). Copying
    ''' across through Value.DateTime keeps the clock time and drops the offset: 00:30 at +02:00
    ''' becomes 00:30 with Kind Unspecified, not 22:30 UTC on the previous day.
    ''' </summary>
    Private BirthDtField As Global.System.Nullable(Of System.DateTimeOffset)
    
    ''' <summary>
    ''' Each DateTimeOffset member is written as a UTC DateTime plus an OffsetMinutes count. For
    ''' example, 10:00 at -05:00 goes out as 15:00 UTC with OffsetMinutes -300, and reading it
    ''' rebuilds the same instant and offset.
    ''' </summary>
    Private CategoricalEligibilityEndDtField As Global.System.Nullable(Of System.DateTimeOffset)
    
    Private CertificationEndDtField As Global.System.Nullable(Of System.DateTimeOffset)
    
    ''' <summary>
    ''' Decimal holds a long whole number exactly, up to 28 significant digits, but keeps no
    ''' formatting. Any leading zeros or fixed-width display have to be produced when the value is
    ''' shown.
    ''' </summary>
    Private EBTCardNrField As Global.System.Nullable(Of Decimal)
    
    Private FFClinicIDField As Global.System.Nullable(Of Integer)
    
    Private FFFamilyIDField As Global.System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Short here, but Integer in FamilySearchResult. Moving a value from that class into this one
    ''' with CShort throws OverflowException above 32,767 (for example 40000). Going the other way
    ''' always widens without loss.
    ''' </summary>
    Private FFLocalAgencyIDField As Global.System.Nullable(Of Short)
    
    Private FFMemberIDField As Integer
    
    Private FIIssuanceCdField As String
    
    Private FirstNameField As String
    
    ''' <summary>
    ''' FirstUseDt and LastUseDt are independent Nullables. Nothing here requires the first to
    ''' precede the last, or both to be set together.
    ''' </summary>
    Private FirstUseDtField As Global.System.Nullable(Of System.DateTimeOffset)
    
    Private HomePhoneAreaCdField As String
    
    ''' <summary>
    ''' Area code and number are separate Strings with no format imposed. Joining them for display,
    ''' and handling either one being Nothing, is up to the caller.
    ''' </summary>
    Private HomePhoneNrField As String
    
    Private IDField As System.Guid
    
    Private InsertDtField As Date
    
    Private LastNameField As String
    
    Private LastNameSuffixField As String
    
    Private LastUseDtField As Global.System.Nullable(Of System.DateTimeOffset)
    
    Private MiddleNameField As String
    
    ''' <summary>
    ''' Nullable, unlike FFMemberID, so a record can carry no value here. The PGFirstName,
    ''' PGLastName, PGLastNameSuffix and PGMiddleName strings are separate fields, and nothing keeps
    ''' them consistent with this ID.
    ''' </summary>
    Private PGFFMemberIDField As Global.System.Nullable(Of Integer)
    
    Private PGFirstNameField As String
    
    Private PGLastNameField As String
    
    Private PGLastNameSuffixField As String
    
    Private PGMiddleNameField As String
    
    ''' <summary>
    ''' The element name is ParticipantTypeCd. FamilySearchResult uses Part_TypeCd, so moving data
    ''' between the two classes needs explicit property-by-property assignment.
    ''' </summary>
    Private ParticipantTypeCdField As String
    
    Private RecordedDtField As Global.System.Nullable(Of System.DateTimeOffset)
    
    Private SexCdField As String
    
    Private WICStatusCdField As String
    
    Private ZipCodeField As String
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ApplicationTypeCd() As String
        Get
            Return Me.ApplicationTypeCdField
        End Get
        Set
            Me.ApplicationTypeCdField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property BirthDt() As Global.System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me.BirthDtField
        End Get
        Set
            Me.BirthDtField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property CategoricalEligibilityEndDt() As Global.System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me.CategoricalEligibilityEndDtField
        End Get
        Set
            Me.CategoricalEligibilityEndDtField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property CertificationEndDt() As Global.System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me.CertificationEndDtField
        End Get
        Set
            Me.CertificationEndDtField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property EBTCardNr() As Global.System.Nullable(Of Decimal)
        Get
            Return Me.EBTCardNrField
        End Get
        Set
            Me.EBTCardNrField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FFClinicID() As Global.System.Nullable(Of Integer)
        Get
            Return Me.FFClinicIDField
        End Get
        Set
            Me.FFClinicIDField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FFFamilyID() As Global.System.Nullable(Of Integer)
        Get
            Return Me.FFFamilyIDField
        End Get
        Set
            Me.FFFamilyIDField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FFLocalAgencyID() As Global.System.Nullable(Of Short)
        Get
            Return Me.FFLocalAgencyIDField
        End Get
        Set
            Me.FFLocalAgencyIDField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FFMemberID() As Integer
        Get
            Return Me.FFMemberIDField
        End Get
        Set
            Me.FFMemberIDField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FIIssuanceCd() As String
        Get
            Return Me.FIIssuanceCdField
        End Get
        Set
            Me.FIIssuanceCdField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FirstName() As String
        Get
            Return Me.FirstNameField
        End Get
        Set
            Me.FirstNameField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FirstUseDt() As Global.System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me.FirstUseDtField
        End Get
        Set
            Me.FirstUseDtField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property HomePhoneAreaCd() As String
        Get
            Return Me.HomePhoneAreaCdField
        End Get
        Set
            Me.HomePhoneAreaCdField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property HomePhoneNr() As String
        Get
            Return Me.HomePhoneNrField
        End Get
        Set
            Me.HomePhoneNrField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.IDField
        End Get
        Set
            Me.IDField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property InsertDt() As Date
        Get
            Return Me.InsertDtField
        End Get
        Set
            Me.InsertDtField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property LastName() As String
        Get
            Return Me.LastNameField
        End Get
        Set
            Me.LastNameField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property LastNameSuffix() As String
        Get
            Return Me.LastNameSuffixField
        End Get
        Set
            Me.LastNameSuffixField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property LastUseDt() As Global.System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me.LastUseDtField
        End Get
        Set
            Me.LastUseDtField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property MiddleName() As String
        Get
            Return Me.MiddleNameField
        End Get
        Set
            Me.MiddleNameField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property PGFFMemberID() As Global.System.Nullable(Of Integer)
        Get
            Return Me.PGFFMemberIDField
        End Get
        Set
            Me.PGFFMemberIDField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property PGFirstName() As String
        Get
            Return Me.PGFirstNameField
        End Get
        Set
            Me.PGFirstNameField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property PGLastName() As String
        Get
            Return Me.PGLastNameField
        End Get
        Set
            Me.PGLastNameField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property PGLastNameSuffix() As String
        Get
            Return Me.PGLastNameSuffixField
        End Get
        Set
            Me.PGLastNameSuffixField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property PGMiddleName() As String
        Get
            Return Me.PGMiddleNameField
        End Get
        Set
            Me.PGMiddleNameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Placed after PGMiddleName on the wire because ordinal comparison ranks 'G' (71) below 'a'
    ''' (97). Adding, say, a PGNickname member would therefore land before this one too.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ParticipantTypeCd() As String
        Get
            Return Me.ParticipantTypeCdField
        End Get
        Set
            Me.ParticipantTypeCdField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property RecordedDt() As Global.System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me.RecordedDtField
        End Get
        Set
            Me.RecordedDtField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property SexCd() As String
        Get
            Return Me.SexCdField
        End Get
        Set
            Me.SexCdField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property WICStatusCd() As String
        Get
            Return Me.WICStatusCdField
        End Get
        Set
            Me.WICStatusCdField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ZipCode() As String
        Get
            Return Me.ZipCodeField
        End Get
        Set
            Me.ZipCodeField = value
        End Set
    End Property
End Class

''' <summary>
''' ProductContainer has no InsertDt or InsertStfpID member. ID is its only non-nullable key, and
''' OPCon_ID may be Nothing.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="ProductContainer", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>  _
Public Class ProductContainer
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject
    
    ''' <summary>
    ''' Stored as a String, with no length or pattern checked here.
    ''' </summary>
    Private FIDcField As String
    
    Private IDField As System.Guid
    
    ''' <summary>
    ''' Short accepts -32,768 through 32,767, and no check here narrows that range. Zero and
    ''' negative quantities pass through unchanged.
    ''' </summary>
    Private ItemQtField As Short
    
    ''' <summary>
    ''' Nothing is distinct from every Guid value, including the default one. An absent link is sent
    ''' as a nil element and reads back as Nothing, not as a Guid.
    ''' </summary>
    Private OPCon_IDField As Global.System.Nullable(Of Guid)
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FIDc() As String
        Get
            Return Me.FIDcField
        End Get
        Set
            Me.FIDcField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.IDField
        End Get
        Set
            Me.IDField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ItemQt() As Short
        Get
            Return Me.ItemQtField
        End Get
        Set
            Me.ItemQtField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property OPCon_ID() As Global.System.Nullable(Of Guid)
        Get
            Return Me.OPCon_IDField
        End Get
        Set
            Me.OPCon_IDField = value
        End Set
    End Property
End Class

''' <summary>
''' BenefitsAvailable is the only class in this file with no Guid member, so a record of this type
''' carries no Guid key of its own. Every member is either a String or a Nullable.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="BenefitsAvailable", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>  _
Public Class BenefitsAvailable
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject
    
    ''' <summary>
    ''' The same Decimal type as EBTCardNr in StatewideList, but under a different element name. A
    ''' value is only carried across when code assigns one property to the other.
    ''' </summary>
    Private ActiveCardNumberField As Global.System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Three states: True, False and Nothing. In a VB If, Nothing counts as not True. So "If
    ''' x.DoNotCallIn Then" skips both False and Nothing, and "If x.DoNotCallIn = False Then" also
    ''' skips Nothing, because the comparison yields Nothing.
    ''' </summary>
    Private DoNotCallInField As Global.System.Nullable(Of Boolean)
    
    Private DoNotMailInField As Global.System.Nullable(Of Boolean)
    
    Private EconomicUnitNameField As String
    
    ''' <summary>
    ''' A 64-bit Long, nullable, so it can exceed the Integer range that the other numeric keys in
    ''' this file use.
    ''' </summary>
    Private EconomicUnitNrField As Global.System.Nullable(Of Long)
    
    Private FFclinicIdField As Global.System.Nullable(Of Short)
    
    ''' <summary>
    ''' XML element names are case-sensitive. "FFlocalAgencyID" and "FFclinicId" here are different
    ''' elements from the FFLocalAgencyID and FFClinicID of StatewideList, even though VB itself
    ''' ignores case in names.
    ''' </summary>
    Private FFlocalAgencyIDField As Global.System.Nullable(Of Short)
    
    Private HomePhoneAreaCdField As String
    
    ''' <summary>
    ''' Named HomePhoneNumber here, where StatewideList and FamilySearchResult use HomePhoneNr. The
    ''' element names differ, so the values only line up through explicit assignment.
    ''' </summary>
    Private HomePhoneNumberField As String
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ActiveCardNumber() As Global.System.Nullable(Of Decimal)
        Get
            Return Me.ActiveCardNumberField
        End Get
        Set
            Me.ActiveCardNumberField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property DoNotCallIn() As Global.System.Nullable(Of Boolean)
        Get
            Return Me.DoNotCallInField
        End Get
        Set
            Me.DoNotCallInField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property DoNotMailIn() As Global.System.Nullable(Of Boolean)
        Get
            Return Me.DoNotMailInField
        End Get
        Set
            Me.DoNotMailInField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property EconomicUnitName() As String
        Get
            Return Me.EconomicUnitNameField
        End Get
        Set
            Me.EconomicUnitNameField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property EconomicUnitNr() As Global.System.Nullable(Of Long)
        Get
            Return Me.EconomicUnitNrField
        End Get
        Set
            Me.EconomicUnitNrField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FFclinicId() As Global.System.Nullable(Of Short)
        Get
            Return Me.FFclinicIdField
        End Get
        Set
            Me.FFclinicIdField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FFlocalAgencyID() As Global.System.Nullable(Of Short)
        Get
            Return Me.FFlocalAgencyIDField
        End Get
        Set
            Me.FFlocalAgencyIDField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property HomePhoneAreaCd() As String
        Get
            Return Me.HomePhoneAreaCdField
        End Get
        Set
            Me.HomePhoneAreaCdField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property HomePhoneNumber() As String
        Get
            Return Me.HomePhoneNumberField
        End Get
        Set
            Me.HomePhoneNumberField = value
        End Set
    End Property
End Class

''' <summary>
''' Action is a free String, and no set of allowed values is checked here. Part_ID is a plain Guid,
''' so every instance carries some Guid even when the caller never set one.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="WaitingListUpdateParticipant", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>  _
Public Class WaitingListUpdateParticipant
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject
    
    Private ActionField As String
    
    Private Part_IDField As System.Guid
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Action() As String
        Get
            Return Me.ActionField
        End Get
        Set
            Me.ActionField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Part_ID() As System.Guid
        Get
            Return Me.Part_IDField
        End Get
        Set
            Me.Part_IDField = value
        End Set
    End Property
End Class

''' <summary>
''' BFPC_ID is nullable, so only Nothing expresses "no value" for it. The default Guid is still sent
''' as a real value. BFam_ID cannot be Nothing.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="BFPCAssignment", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>  _
Public Class BFPCAssignment
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject
    
    Private BFPC_IDField As Global.System.Nullable(Of Guid)
    
    Private BFam_IDField As System.Guid
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property BFPC_ID() As Global.System.Nullable(Of Guid)
        Get
            Return Me.BFPC_IDField
        End Get
        Set
            Me.BFPC_IDField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property BFam_ID() As System.Guid
        Get
            Return Me.BFam_IDField
        End Get
        Set
            Me.BFam_IDField = value
        End Set
    End Property
End Class

''' <summary>
''' Each instance holds one row's data plus a ResultCount. Nothing here computes ResultCount or
''' keeps it equal across rows, so it holds whatever the sender put in.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="FamilySearchResult", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>  _
Public Class FamilySearchResult
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject
    
    Private ApplicationTypeCdField As String
    
    Private BFam_IDField As System.Guid
    
    Private BFam_InvestigatorCdField As String
    
    ''' <summary>
    ''' Nullable(Of Date), not DateTimeOffset, so this BirthDt carries a Kind but no offset, unlike
    ''' the date members around it.
    ''' </summary>
    Private BirthDtField As Global.System.Nullable(Of Date)
    
    Private CertificationEndDtField As Global.System.Nullable(Of System.DateTimeOffset)
    
    Private DeceasedInField As Global.System.Nullable(Of Boolean)
    
    Private DoNotCallInField As Global.System.Nullable(Of Boolean)
    
    Private EBTCardNrField As Global.System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' EBTCardNr and EbtCardNo are separate members written as separate elements, because XML names
    ''' are case-sensitive. Nothing copies one into the other, so the two can differ or only one may
    ''' be filled. Ordinal order writes EBTCardNr first, since 'B' (66) ranks below 'b' (98).
    ''' </summary>
    Private EbtCardNoField As Global.System.Nullable(Of Decimal)
    
    Private EndorserFFMemberIDField As Global.System.Nullable(Of Integer)
    
    Private EndorserNameField As String
    
    Private FFClinicIDField As Global.System.Nullable(Of Integer)
    
    Private FFFamilyIDField As Global.System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Integer here, against Short in StatewideList and BenefitsAvailable. A value taken from this
    ''' class may not fit those fields.
    ''' </summary>
    Private FFLocalAgencyIDField As Global.System.Nullable(Of Integer)
    
    ''' <summary>
    ''' A plain Integer that reads back as 0 when absent. EndorserFFMemberID beside it is nullable
    ''' and can be Nothing.
    ''' </summary>
    Private FFMemberIDField As Integer
    
    Private FIIssuanceCdField As String
    
    Private FI_NRField As String
    
    Private FMCBD_CheckNrField As Global.System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Held as a String, not a number. No range is enforced, and comparing two values compares
    ''' text, so "999" sorts after "1000".
    ''' </summary>
    Private FMGS_yearField As String
    
    Private FMem_IDField As System.Guid
    
    Private FirstNameField As String
    
    Private FirstUseDtField As Global.System.Nullable(Of System.DateTimeOffset)
    
    Private HomePhoneAreaCdField As String
    
    Private HomePhoneNrField As String
    
    Private LastNameField As String
    
    Private LastNameSuffixField As String
    
    Private LastUseDtField As Global.System.Nullable(Of System.DateTimeOffset)
    
    ''' <summary>
    ''' Spelled Middlename with a lowercase n, a different element from StatewideList's MiddleName.
    ''' Code that maps between the two must name each property explicitly.
    ''' </summary>
    Private MiddlenameField As String
    
    Private OldMemberIDField As String
    
    Private OverageInField As Global.System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Part_DN_WICStatusCd and WICStatusCd are independent strings. No code here derives one from
    ''' the other or checks that they agree.
    ''' </summary>
    Private Part_DN_WICStatusCdField As String
    
    Private Part_TypeCdField As String
    
    Private RecordedDtField As Global.System.Nullable(Of System.DateTimeOffset)
    
    Private ResultCountField As Global.System.Nullable(Of Integer)
    
    Private SexCdField As String
    
    Private WICStatusCdField As String
    
    Private ZipCodeField As String
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ApplicationTypeCd() As String
        Get
            Return Me.ApplicationTypeCdField
        End Get
        Set
            Me.ApplicationTypeCdField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property BFam_ID() As System.Guid
        Get
            Return Me.BFam_IDField
        End Get
        Set
            Me.BFam_IDField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property BFam_InvestigatorCd() As String
        Get
            Return Me.BFam_InvestigatorCdField
        End Get
        Set
            Me.BFam_InvestigatorCdField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property BirthDt() As Global.System.Nullable(Of Date)
        Get
            Return Me.BirthDtField
        End Get
        Set
            Me.BirthDtField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property CertificationEndDt() As Global.System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me.CertificationEndDtField
        End Get
        Set
            Me.CertificationEndDtField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property DeceasedIn() As Global.System.Nullable(Of Boolean)
        Get
            Return Me.DeceasedInField
        End Get
        Set
            Me.DeceasedInField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property DoNotCallIn() As Global.System.Nullable(Of Boolean)
        Get
            Return Me.DoNotCallInField
        End Get
        Set
            Me.DoNotCallInField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property EBTCardNr() As Global.System.Nullable(Of Decimal)
        Get
            Return Me.EBTCardNrField
        End Get
        Set
            Me.EBTCardNrField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property EbtCardNo() As Global.System.Nullable(Of Decimal)
        Get
            Return Me.EbtCardNoField
        End Get
        Set
            Me.EbtCardNoField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property EndorserFFMemberID() As Global.System.Nullable(Of Integer)
        Get
            Return Me.EndorserFFMemberIDField
        End Get
        Set
            Me.EndorserFFMemberIDField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property EndorserName() As String
        Get
            Return Me.EndorserNameField
        End Get
        Set
            Me.EndorserNameField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FFClinicID() As Global.System.Nullable(Of Integer)
        Get
            Return Me.FFClinicIDField
        End Get
        Set
            Me.FFClinicIDField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FFFamilyID() As Global.System.Nullable(Of Integer)
        Get
            Return Me.FFFamilyIDField
        End Get
        Set
            Me.FFFamilyIDField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FFLocalAgencyID() As Global.System.Nullable(Of Integer)
        Get
            Return Me.FFLocalAgencyIDField
        End Get
        Set
            Me.FFLocalAgencyIDField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FFMemberID() As Integer
        Get
            Return Me.FFMemberIDField
        End Get
        Set
            Me.FFMemberIDField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FIIssuanceCd() As String
        Get
            Return Me.FIIssuanceCdField
        End Get
        Set
            Me.FIIssuanceCdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written after FIIssuanceCd because, in ordinal order, the second 'I' (73) of "FII" ranks
    ''' below '_' (95) in "FI_". In the same way, FMem_ID comes before FirstName because uppercase
    ''' 'M' ranks below lowercase 'i'.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FI_NR() As String
        Get
            Return Me.FI_NRField
        End Get
        Set
            Me.FI_NRField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FMCBD_CheckNr() As Global.System.Nullable(Of Integer)
        Get
            Return Me.FMCBD_CheckNrField
        End Get
        Set
            Me.FMCBD_CheckNrField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FMGS_year() As String
        Get
            Return Me.FMGS_yearField
        End Get
        Set
            Me.FMGS_yearField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FMem_ID() As System.Guid
        Get
            Return Me.FMem_IDField
        End Get
        Set
            Me.FMem_IDField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FirstName() As String
        Get
            Return Me.FirstNameField
        End Get
        Set
            Me.FirstNameField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FirstUseDt() As Global.System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me.FirstUseDtField
        End Get
        Set
            Me.FirstUseDtField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property HomePhoneAreaCd() As String
        Get
            Return Me.HomePhoneAreaCdField
        End Get
        Set
            Me.HomePhoneAreaCdField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property HomePhoneNr() As String
        Get
            Return Me.HomePhoneNrField
        End Get
        Set
            Me.HomePhoneNrField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property LastName() As String
        Get
            Return Me.LastNameField
        End Get
        Set
            Me.LastNameField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property LastNameSuffix() As String
        Get
            Return Me.LastNameSuffixField
        End Get
        Set
            Me.LastNameSuffixField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property LastUseDt() As Global.System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me.LastUseDtField
        End Get
        Set
            Me.LastUseDtField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Middlename() As String
        Get
            Return Me.MiddlenameField
        End Get
        Set
            Me.MiddlenameField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property OldMemberID() As String
        Get
            Return Me.OldMemberIDField
        End Get
        Set
            Me.OldMemberIDField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property OverageIn() As Global.System.Nullable(Of Boolean)
        Get
            Return Me.OverageInField
        End Get
        Set
            Me.OverageInField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Part_DN_WICStatusCd() As String
        Get
            Return Me.Part_DN_WICStatusCdField
        End Get
        Set
            Me.Part_DN_WICStatusCdField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Part_TypeCd() As String
        Get
            Return Me.Part_TypeCdField
        End Get
        Set
            Me.Part_TypeCdField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property RecordedDt() As Global.System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me.RecordedDtField
        End Get
        Set
            Me.RecordedDtField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ResultCount() As Global.System.Nullable(Of Integer)
        Get
            Return Me.ResultCountField
        End Get
        Set
            Me.ResultCountField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property SexCd() As String
        Get
            Return Me.SexCdField
        End Get
        Set
            Me.SexCdField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property WICStatusCd() As String
        Get
            Return Me.WICStatusCdField
        End Get
        Set
            Me.WICStatusCdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A String keeps any leading zeros and extra characters exactly as sent. No length or digit
    ''' check is made here.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ZipCode() As String
        Get
            Return Me.ZipCodeField
        End Get
        Set
            Me.ZipCodeField = value
        End Set
    End Property
End Class
