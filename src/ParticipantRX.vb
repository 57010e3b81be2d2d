' Carries one record across a service boundary as three data contracts: ParticipantRX holds scalar
' values plus four arrays, two of MedicalDocumentation and two of ParticipantRxProdContainer, and
' each child type is itself a flat set of values. No class here contains logic: every getter
' returns its backing field and every setter stores the incoming value unchanged, so no
' validation, defaulting or cross-checking happens in this code. The DataContractSerializer reads
' and writes the properties marked DataMember, not the private fields. Because it runs no
' constructor when deserializing, a member missing from the payload keeps its type default.
Imports System.Runtime.Serialization

''' <summary>
''' The Name and Namespace in this attribute fix the serialized type name, so renaming the VB class
''' leaves the contract unchanged. Renaming a property does change its element name, because no
''' DataMember attribute sets a Name. DebuggerStepThrough makes the debugger step over these
''' accessors rather than into them.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects", Name:="ParticipantRX")> _
Public Class ParticipantRX
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

    ''' <summary>
    ''' Each backing field is read and written only by its own property. The fields carry no
    ''' DataMember attribute, so they never appear on the wire under their own names.
    ''' </summary>
    Private CommentField As String

    ''' <summary>
    ''' CreateDt and CreateStfpId are nullable and can be sent as nil, unlike InsertDt and
    ''' InsertStfpID, which always carry a value even when never assigned. CreateStfpId ends in
    ''' lowercase "Id" while InsertStfpID ends in "ID". The element names keep that casing exactly,
    ''' and XML name matching is case-sensitive.
    ''' </summary>
    Private CreateDtField As System.Nullable(Of Date)

    Private CreateStfpIdField As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' The Boolean flags in this class are not nullable, so after deserialization a flag that was
    ''' never sent cannot be told apart from one sent as False; both read False.
    ''' </summary>
    Private DuplicateInField As Boolean

    Private EditableInField As Boolean

    ''' <summary>
    ''' EffectiveBegDt is a plain DateTimeOffset while EffectiveEndDt is nullable, so the end can be
    ''' left open but the start cannot. An unset begin holds DateTimeOffset.MinValue with a zero
    ''' offset. Nothing in this class checks that the end falls after the begin.
    ''' </summary>
    Private EffectiveBegDtField As DateTimeOffset

    Private EffectiveEndDtField As System.Nullable(Of DateTimeOffset)

    ''' <summary>
    ''' ID, InsertStfpID, ModifyStfpID, Part_ID and SRx_ID are non-nullable Guids, so an unassigned
    ''' one is written as the Guid default value rather than as nil.
    ''' </summary>
    Private IDField As System.Guid

    ''' <summary>
    ''' InsertDt and ModifyDt are Date (DateTime) values with no offset, unlike the DateTimeOffset
    ''' members. Comparing one with EffectiveBegDt or TailoredDt first requires deciding how to read
    ''' the Date's Kind.
    ''' </summary>
    Private InsertDtField As Date

    Private InsertStfpIDField As System.Guid

    Private LockUseofPkgInField As Boolean

    ''' <summary>
    ''' For each child type, the deleted array and the current array are separate fields. This class
    ''' does not keep them disjoint, does not reject duplicates, and allows either one to be
    ''' Nothing.
    ''' </summary>
    Private MedicalDocumentationDeletedListField() As MedicalDocumentation

    Private MedicalDocumentationListField() As MedicalDocumentation

    Private ModifyDtField As Date

    Private ModifyStfpIDField As System.Guid

    Private NameField As String

    ''' <summary>
    ''' With no Order on any DataMember, the serializer sorts members by ordinal name comparison.
    ''' That puts OriginalSRX2_ID ahead of OriginalSRx1_ID, because uppercase "X" (0x58) sorts
    ''' before lowercase "x" (0x78), and the fields are declared in that same order. Changing the
    ''' casing of either name moves it in the expected element order.
    ''' </summary>
    Private OriginalSRX2_IDField As System.Nullable(Of System.Guid)

    Private OriginalSRx1_IDField As System.Nullable(Of System.Guid)

    Private OriginalSRx_IDField As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' In ordinal order PPro_ID comes before Part_ID because "P" precedes "a". Part_ID comes before
    ''' the ParticipantRxProdContainer arrays because "_" (0x5F) precedes "i" (0x69).
    ''' </summary>
    Private PPro_IDField As System.Nullable(Of System.Guid)

    Private Part_IDField As System.Guid

    Private ParticipantRxProdContainerDeletedListField() As ParticipantRxProdContainer

    Private ParticipantRxProdContainerListField() As ParticipantRxProdContainer

    ''' <summary>
    ''' SRX2_ID and SRx1_ID are nullable but SRx_ID is not, so only SRx_ID always carries a concrete
    ''' Guid. The ordinal wire order is SRX2_ID, SRx1_ID, SRx_ID, then SelfReportingDetail, since
    ''' "1" precedes "_" and "R" precedes "e".
    ''' </summary>
    Private SRX2_IDField As System.Nullable(Of System.Guid)

    Private SRx1_IDField As System.Nullable(Of System.Guid)

    Private SRx_IDField As System.Guid

    ''' <summary>
    ''' SelfReportingDetail is stored as given and is independent of SelfReportingIn: setting the
    ''' flag to False does not clear the text.
    ''' </summary>
    Private SelfReportingDetailField As String

    Private SelfReportingInField As Boolean

    Private SpecialDietInField As Boolean

    ''' <summary>
    ''' TailoredDt and TailoredStfpID are separately nullable, so either can hold a value while the
    ''' other is Nothing; no code here keeps them in step.
    ''' </summary>
    Private TailoredDtField As System.Nullable(Of DateTimeOffset)

    Private TailoredStfpIDField As System.Nullable(Of System.Guid)

    Private UpdateDtField As System.Nullable(Of Date)

    Private UpdateStfpIdField As System.Nullable(Of System.Guid)

    Private VerifiedInField As Boolean

    ''' <summary>
    ''' Comment may be Nothing, empty or any length. A Nothing value is written as a nil element
    ''' rather than omitted, because EmitDefaultValue keeps its default of True.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Comment() As String
        Get
            Return Me.CommentField
        End Get
        Set(value As String)
            Me.CommentField = value
        End Set
    End Property

    ''' <summary>
    ''' When CreateDt has no value, the serializer still emits a CreateDt element, marked nil. A
    ''' reader that relies on the element being absent would misread such a record.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CreateDt() As System.Nullable(Of Date)
        Get
            Return Me.CreateDtField
        End Get
        Set(value As System.Nullable(Of Date))
            Me.CreateDtField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CreateStfpId() As System.Nullable(Of System.Guid)
        Get
            Return Me.CreateStfpIdField
        End Get
        Set(value As System.Nullable(Of System.Guid))
            Me.CreateStfpIdField = value
        End Set
    End Property

    ''' <summary>
    ''' DuplicateIn and EditableIn are plain stored flags; assigning either one triggers no other
    ''' change on this object.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property DuplicateIn() As Boolean
        Get
            Return Me.DuplicateInField
        End Get
        Set(value As Boolean)
            Me.DuplicateInField = value
        End Set
    End Property


    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property EditableIn() As Boolean
        Get
            Return Me.EditableInField
        End Get
        Set(value As Boolean)
            Me.EditableInField = value
        End Set
    End Property

    ''' <summary>
    ''' The DataContractSerializer sends a DateTimeOffset as its UTC time plus an OffsetMinutes
    ''' count. For example, a value at offset +02:00 travels with OffsetMinutes 120, so the original
    ''' local offset survives the round trip.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property EffectiveBegDt() As DateTimeOffset
        Get
            Return Me.EffectiveBegDtField
        End Get
        Set(value As DateTimeOffset)
            Me.EffectiveBegDtField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property EffectiveEndDt() As System.Nullable(Of DateTimeOffset)
        Get
            Return Me.EffectiveEndDtField
        End Get
        Set(value As System.Nullable(Of DateTimeOffset))
            Me.EffectiveEndDtField = value
        End Set
    End Property

    ''' <summary>
    ''' ID is a non-nullable Guid with no generation logic here. A new object keeps the Guid default
    ''' until a caller assigns a value.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ID() As System.Guid
        Get
            Return Me.IDField
        End Get
        Set(value As System.Guid)
            Me.IDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property InsertDt() As Date
        Get
            Return Me.InsertDtField
        End Get
        Set(value As Date)
            Me.InsertDtField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property InsertStfpID() As System.Guid
        Get
            Return Me.InsertStfpIDField
        End Get
        Set(value As System.Guid)
            Me.InsertStfpIDField = value
        End Set
    End Property

    ''' <summary>
    ''' LockUseofPkgIn keeps this unusual casing ("Useof"), and that exact spelling becomes the
    ''' element name.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property LockUseofPkgIn() As Boolean
        Get
            Return Me.LockUseofPkgInField
        End Get
        Set(value As Boolean)
            Me.LockUseofPkgInField = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the stored array reference itself, not a copy, so a caller that writes
    ''' into a slot of the returned array changes this object's contents. Assigning Nothing is
    ''' accepted without error.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property MedicalDocumentationDeletedList() As MedicalDocumentation()
        Get
            Return Me.MedicalDocumentationDeletedListField
        End Get
        Set(value As MedicalDocumentation())
            Me.MedicalDocumentationDeletedListField = value
        End Set
    End Property

    ''' <summary>
    ''' An empty MedicalDocumentationList and a Nothing one serialize differently: an empty element
    ''' versus a nil element. Code reading the result must handle both cases.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property MedicalDocumentationList() As MedicalDocumentation()
        Get
            Return Me.MedicalDocumentationListField
        End Get
        Set(value As MedicalDocumentation())
            Me.MedicalDocumentationListField = value
        End Set
    End Property

    ''' <summary>
    ''' ModifyDt and ModifyStfpID are non-nullable, so they hold defaults until set, even on a
    ''' record that has never been modified.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ModifyDt() As Date
        Get
            Return Me.ModifyDtField
        End Get
        Set(value As Date)
            Me.ModifyDtField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ModifyStfpID() As System.Guid
        Get
            Return Me.ModifyStfpIDField
        End Get
        Set(value As System.Guid)
            Me.ModifyStfpIDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Name() As String
        Get
            Return Me.NameField
        End Get
        Set(value As String)
            Me.NameField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property OriginalSRX2_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.OriginalSRX2_IDField
        End Get
        Set(value As System.Nullable(Of System.Guid))
            Me.OriginalSRX2_IDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property OriginalSRx1_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.OriginalSRx1_IDField
        End Get
        Set(value As System.Nullable(Of System.Guid))
            Me.OriginalSRx1_IDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property OriginalSRx_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.OriginalSRx_IDField
        End Get
        Set(value As System.Nullable(Of System.Guid))
            Me.OriginalSRx_IDField = value
        End Set
    End Property

    ''' <summary>
    ''' PPro_ID is nullable and is the only ID in this class without a matching "Original"
    ''' counterpart.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property PPro_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.PPro_IDField
        End Get
        Set(value As System.Nullable(Of System.Guid))
            Me.PPro_IDField = value
        End Set
    End Property

    ''' <summary>
    ''' Part_ID must be a concrete Guid, since its type cannot be Nothing; nothing here checks its
    ''' value.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Part_ID() As System.Guid
        Get
            Return Me.Part_IDField
        End Get
        Set(value As System.Guid)
            Me.Part_IDField = value
        End Set
    End Property

    ''' <summary>
    ''' The deleted container array behaves like the deleted documentation array: it is
    ''' reference-returned, may be Nothing, and is not compared with ParticipantRxProdContainerList.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ParticipantRxProdContainerDeletedList() As ParticipantRxProdContainer()
        Get
            Return Me.ParticipantRxProdContainerDeletedListField
        End Get
        Set(value As ParticipantRxProdContainer())
            Me.ParticipantRxProdContainerDeletedListField = value
        End Set
    End Property

    ''' <summary>
    ''' Elements of this array are ParticipantRxProdContainer objects. Each of them carries its own
    ''' PRx_ID, which this class never reads or sets.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ParticipantRxProdContainerList() As ParticipantRxProdContainer()
        Get
            Return Me.ParticipantRxProdContainerListField
        End Get
        Set(value As ParticipantRxProdContainer())
            Me.ParticipantRxProdContainerListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property SRX2_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.SRX2_IDField
        End Get
        Set(value As System.Nullable(Of System.Guid))
            Me.SRX2_IDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property SRx1_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.SRx1_IDField
        End Get
        Set(value As System.Nullable(Of System.Guid))
            Me.SRx1_IDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property SRx_ID() As System.Guid
        Get
            Return Me.SRx_IDField
        End Get
        Set(value As System.Guid)
            Me.SRx_IDField = value
        End Set
    End Property

    ''' <summary>
    ''' SelfReportingDetail has no length limit or trimming here, and an empty string is stored as
    ''' is.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property SelfReportingDetail() As String
        Get
            Return Me.SelfReportingDetailField
        End Get
        Set(value As String)
            Me.SelfReportingDetailField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property SelfReportingIn() As Boolean
        Get
            Return Me.SelfReportingInField
        End Get
        Set(value As Boolean)
            Me.SelfReportingInField = value
        End Set
    End Property

    ''' <summary>
    ''' This attribute line has no continuation underscore, but it still applies to the following
    ''' property, because an attribute continues implicitly onto the declaration below it. The same
    ''' holds for the next two attributes.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property SpecialDietIn() As Boolean
        Get
            Return Me.SpecialDietInField
        End Get
        Set(value As Boolean)
            Me.SpecialDietInField = value
        End Set
    End Property

    ''' <summary>
    ''' TailoredDt keeps its offset when serialized, unlike UpdateDt below, which is a Date.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property TailoredDt() As System.Nullable(Of DateTimeOffset)
        Get
            Return Me.TailoredDtField
        End Get
        Set(value As System.Nullable(Of DateTimeOffset))
            Me.TailoredDtField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property TailoredStfpID() As System.Nullable(Of System.Guid)
        Get
            Return Me.TailoredStfpIDField
        End Get
        Set(value As System.Nullable(Of System.Guid))
            Me.TailoredStfpIDField = value
        End Set
    End Property

    ''' <summary>
    ''' UpdateDt and UpdateStfpId are nullable, while ModifyDt and ModifyStfpID are not. Both pairs
    ''' are stored independently, and neither is updated when the other changes.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property UpdateDt() As System.Nullable(Of Date)
        Get
            Return Me.UpdateDtField
        End Get
        Set(value As System.Nullable(Of Date))
            Me.UpdateDtField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property UpdateStfpId() As System.Nullable(Of System.Guid)
        Get
            Return Me.UpdateStfpIdField
        End Get
        Set(value As System.Nullable(Of System.Guid))
            Me.UpdateStfpIdField = value
        End Set
    End Property

    ''' <summary>
    ''' VerifiedIn sorts last in ordinal name order, so it is the final element of this contract's
    ''' own members.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property VerifiedIn() As Boolean
        Get
            Return Me.VerifiedInField
        End Get
        Set(value As Boolean)
            Me.VerifiedInField = value
        End Set
    End Property
End Class

''' <summary>
''' The contract name is pinned to MedicalDocumentation, matching the element type that
''' ParticipantRX's two documentation arrays expect.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects", Name:="MedicalDocumentation")> _
Public Class MedicalDocumentation
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

    Private ApprovedByNmField As String

    ''' <summary>
    ''' DocumentationIDNr is a nullable Byte, so it holds Nothing or a value from 0 to 255. An
    ''' incoming 256 fails to deserialize rather than wrapping around.
    ''' </summary>
    Private DocumentationIDNrField As System.Nullable(Of Byte)

    ''' <summary>
    ''' EffectiveDt is a plain DateTimeOffset, so it always has a value, DateTimeOffset.MinValue
    ''' when unset. SpclForRenewDt may be Nothing.
    ''' </summary>
    Private EffectiveDtField As DateTimeOffset

    Private IDField As System.Guid

    Private InsertDtField As Date

    Private InsertStfpIDField As System.Guid

    Private MedicalDetailField As String

    ''' <summary>
    ''' MedicalDiagCd and MedicalDetail are unconstrained strings; no format or code list is checked
    ''' here.
    ''' </summary>
    Private MedicalDiagCdField As String

    ''' <summary>
    ''' MedicalDocumentationIn and ReligiousNeedIn are independent flags that default to False when
    ''' absent from a payload.
    ''' </summary>
    Private MedicalDocumentationInField As Boolean

    Private ModifyDtField As Date

    Private ModifyStfpIDField As System.Guid

    ''' <summary>
    ''' PRx_ID is a non-nullable Guid set only by a caller. This class does not link it to any
    ''' enclosing object.
    ''' </summary>
    Private PRx_IDField As System.Guid

    ''' <summary>
    ''' PrescribingAuthNm sorts after PRx_ID in ordinal order because uppercase "R" precedes
    ''' lowercase "r".
    ''' </summary>
    Private PrescribingAuthNmField As String

    Private ReligiousNeedInField As Boolean

    Private SpclForRenewDtField As System.Nullable(Of DateTimeOffset)

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ApprovedByNm() As String
        Get
            Return Me.ApprovedByNmField
        End Get
        Set(value As String)
            Me.ApprovedByNmField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property DocumentationIDNr() As System.Nullable(Of Byte)
        Get
            Return Me.DocumentationIDNrField
        End Get
        Set(value As System.Nullable(Of Byte))
            Me.DocumentationIDNrField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property EffectiveDt() As DateTimeOffset
        Get
            Return Me.EffectiveDtField
        End Get
        Set(value As DateTimeOffset)
            Me.EffectiveDtField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ID() As System.Guid
        Get
            Return Me.IDField
        End Get
        Set(value As System.Guid)
            Me.IDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property InsertDt() As Date
        Get
            Return Me.InsertDtField
        End Get
        Set(value As Date)
            Me.InsertDtField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property InsertStfpID() As System.Guid
        Get
            Return Me.InsertStfpIDField
        End Get
        Set(value As System.Guid)
            Me.InsertStfpIDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property MedicalDetail() As String
        Get
            Return Me.MedicalDetailField
        End Get
        Set(value As String)
            Me.MedicalDetailField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property MedicalDiagCd() As String
        Get
            Return Me.MedicalDiagCdField
        End Get
        Set(value As String)
            Me.MedicalDiagCdField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property MedicalDocumentationIn() As Boolean
        Get
            Return Me.MedicalDocumentationInField
        End Get
        Set(value As Boolean)
            Me.MedicalDocumentationInField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ModifyDt() As Date
        Get
            Return Me.ModifyDtField
        End Get
        Set(value As Date)
            Me.ModifyDtField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ModifyStfpID() As System.Guid
        Get
            Return Me.ModifyStfpIDField
        End Get
        Set(value As System.Guid)
            Me.ModifyStfpIDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property PRx_ID() As System.Guid
        Get
            Return Me.PRx_IDField
        End Get
        Set(value As System.Guid)
            Me.PRx_IDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property PrescribingAuthNm() As String
        Get
            Return Me.PrescribingAuthNmField
        End Get
        Set(value As String)
            Me.PrescribingAuthNmField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ReligiousNeedIn() As Boolean
        Get
            Return Me.ReligiousNeedInField
        End Get
        Set(value As Boolean)
            Me.ReligiousNeedInField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property SpclForRenewDt() As System.Nullable(Of DateTimeOffset)
        Get
            Return Me.SpclForRenewDtField
        End Get
        Set(value As System.Nullable(Of DateTimeOffset))
            Me.SpclForRenewDtField = value
        End Set
    End Property
End Class

''' <summary>
''' The contract name is pinned to ParticipantRxProdContainer, matching the element type of
''' ParticipantRX's two container arrays.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects", Name:="ParticipantRxProdContainer")> _
Public Class ParticipantRxProdContainer
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

    ''' <summary>
    ''' ContainerDuplicationNr is a nullable Long, so Nothing is distinct from 0 and both survive
    ''' serialization.
    ''' </summary>
    Private ContainerDuplicationNrField As System.Nullable(Of Long)

    ''' <summary>
    ''' DirectShipIn is a nullable Boolean with three states: True, False, or Nothing when not set.
    ''' This differs from the plain Boolean flags elsewhere, where absent reads as False.
    ''' </summary>
    Private DirectShipInField As System.Nullable(Of Boolean)

    Private IDField As System.Guid

    Private InsertDtField As Date

    Private InsertStfpIDField As System.Guid

    ''' <summary>
    ''' MedDoc_ID is nullable, so a container may carry no value here. Nothing in this class checks
    ''' it against any MedicalDocumentation ID.
    ''' </summary>
    Private MedDoc_IDField As System.Nullable(Of System.Guid)

    Private ModifyDtField As Date

    Private ModifyStfpIDField As System.Guid

    ''' <summary>
    ''' OddEvenCd is stored as any string, including Nothing or empty; no allowed values are
    ''' enforced.
    ''' </summary>
    Private OddEvenCdField As String

    ''' <summary>
    ''' PCon_ID and PRx_ID are both non-nullable, so each always carries a Guid, the type default if
    ''' never assigned.
    ''' </summary>
    Private PCon_IDField As System.Guid

    Private PRx_IDField As System.Guid

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ContainerDuplicationNr() As System.Nullable(Of Long)
        Get
            Return Me.ContainerDuplicationNrField
        End Get
        Set(value As System.Nullable(Of Long))
            Me.ContainerDuplicationNrField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property DirectShipIn() As System.Nullable(Of Boolean)
        Get
            Return Me.DirectShipInField
        End Get
        Set(value As System.Nullable(Of Boolean))
            Me.DirectShipInField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ID() As System.Guid
        Get
            Return Me.IDField
        End Get
        Set(value As System.Guid)
            Me.IDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property InsertDt() As Date
        Get
            Return Me.InsertDtField
        End Get
        Set(value As Date)
            Me.InsertDtField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property InsertStfpID() As System.Guid
        Get
            Return Me.InsertStfpIDField
        End Get
        Set(value As System.Guid)
            Me.InsertStfpIDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property MedDoc_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.MedDoc_IDField
        End Get
        Set(value As System.Nullable(Of System.Guid))
            Me.MedDoc_IDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ModifyDt() As Date
        Get
            Return Me.ModifyDtField
        End Get
        Set(value As Date)
            Me.ModifyDtField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ModifyStfpID() As System.Guid
        Get
            Return Me.ModifyStfpIDField
        End Get
        Set(value As System.Guid)
            Me.ModifyStfpIDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property OddEvenCd() As String
        Get
            Return Me.OddEvenCdField
        End Get
        Set(value As String)
            Me.OddEvenCdField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property PCon_ID() As System.Guid
        Get
            Return Me.PCon_IDField
        End Get
        Set(value As System.Guid)
            Me.PCon_IDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property PRx_ID() As System.Guid
        Get
            Return Me.PRx_IDField
        End Get
        Set(value As System.Guid)
            Me.PRx_IDField = value
        End Set
    End Property
End Class
