<System.Runtime.Serialization.DataContractAttribute(Name:="BenefitFamily", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects"), _
 System.Diagnostics.DebuggerStepThrough, _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")> _
Partial Public Class BenefitFamily
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

    ''' <summary>
    ''' The DataContract name and namespace in the attribute above set this type's identity on the
    ''' wire, whatever the VB class is called. Changing either one breaks any peer that still uses
    ''' the old values. No member sets an Order, so DataContractSerializer writes members after the
    ''' inherited ones, in ordinal alphabetical order. Renaming a property also renames its element.
    ''' The class is marked as generated and declared Partial, so put extra members in a separate
    ''' partial file; a fresh generation then leaves them in place.
    ''' </summary>
    Private AltPhoneAreaCdField As String

    ''' <summary>
    ''' The alternate phone is held as three separate strings plus a type flag. Nothing ties them
    ''' together, so an area code can be set with no number, or the reverse. Code that builds a full
    ''' number must check each part for Nothing.
    ''' </summary>
    Private AltPhoneNrField As String

    ''' <summary>
    ''' This is kept as free text. No list of allowed codes is checked here, so a value the
    ''' receiving side does not recognise is still stored and sent.
    ''' </summary>
    Private AltPhoneOwnerCdField As String

    ''' <summary>
    ''' Nullable Booleans such as this one and the DoNot flags below have three states, and Nothing
    ''' is not the same as False. Test HasValue before reading Value, because Value throws
    ''' InvalidOperationException when the flag is empty.
    ''' </summary>
    Private AltPhoneTypeInField As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Each list in this class has a DeletedList partner of the same element type. The two are
    ''' serialized independently. Nothing in this class moves an item from one to the other, or
    ''' stops the same item from appearing in both.
    ''' </summary>
    Private AppointmentHistoryReadOnlyDeletedListField() As AppointmentHistoryReadOnly

    ''' <summary>
    ''' Setters keep the array reference they are given and make no copy. Later changes to the
    ''' caller's array therefore show up here. Any list can arrive as Nothing or as an empty array,
    ''' and readers must handle both.
    ''' </summary>
    Private AppointmentHistoryReadOnlyListField() As AppointmentHistoryReadOnly

    ''' <summary>
    ''' Nothing here means no linked record is set; the same holds for Educator_ID and RefOrg_ID. ID
    ''' below is a plain Guid and can never be Nothing.
    ''' </summary>
    Private BFPC_IDField As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' On the wire, each DeletedList member comes just before its List partner. Ordinal order
    ''' compares "CustomerServiceD..." with "CustomerServiceL...", and 'D' (0x44) sorts below 'L'
    ''' (0x4C).
    ''' </summary>
    Private CustomerServiceDeletedListField() As CustomerService

    Private CustomerServiceListField() As CustomerService

    ''' <summary>
    ''' The five DoNot flags are independent of each other and of the phone and email fields. For
    ''' example, DoNotCallAlternateIn can be True while AltPhoneNr is Nothing, and nothing here
    ''' reconciles the two.
    ''' </summary>
    Private DoNotCallAlternateInField As System.Nullable(Of Boolean)

    Private DoNotCallInField As System.Nullable(Of Boolean)

    Private DoNotMailInField As System.Nullable(Of Boolean)

    Private DoNotTextAlternateInField As System.Nullable(Of Boolean)

    Private DoNotTextHomeInField As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Only a Guid reference is kept. No related object is loaded or checked, so a Guid that
    ''' matches no record is held and sent as given.
    ''' </summary>
    Private Educator_IDField As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' No format check is made, so any text is kept. Nothing is written as a nil element rather
    ''' than left out, because a DataMemberAttribute with no arguments leaves EmitDefaultValue at
    ''' True.
    ''' </summary>
    Private EmailAddressField As String

    ''' <summary>
    ''' This is a plain Integer. If the element is missing from a message, the field stays 0,
    ''' because deserialization does not run constructors and leaves fields at their default.
    ''' </summary>
    Private FFFamilyIDField As Integer

    ''' <summary>
    ''' Ordinal ordering is case-sensitive. "FFFamilyID" is written before
    ''' "FamilyAddressDeletedList" because their second characters compare as 'F' (0x46) against 'a'
    ''' (0x61). A case-insensitive sort would give the opposite order.
    ''' </summary>
    Private FamilyAddressDeletedListField() As FamilyAddress

    Private FamilyAddressListField() As FamilyAddress

    Private FamilyCarePlanDeletedListField() As FamilyCarePlan

    Private FamilyCarePlanListField() As FamilyCarePlan

    Private FamilyClinicDeletedListField() As FamilyClinic

    Private FamilyClinicListField() As FamilyClinic

    ''' <summary>
    ''' An empty FamilyMemberList and a Nothing one are written differently: one as an empty wrapper
    ''' element, the other as a nil element. Each comes back in the same form, so code that counts
    ''' members must treat both as zero.
    ''' </summary>
    Private FamilyMemberDeletedListField() As FamilyMember

    Private FamilyMemberListField() As FamilyMember

    Private FamilyReferralDeletedListField() As FamilyReferral

    Private FamilyReferralListField() As FamilyReferral

    ''' <summary>
    ''' The home phone parts mirror the alternate ones. Area code, number and type flag are set
    ''' separately and can disagree with each other.
    ''' </summary>
    Private HomePhoneAreaCdField As String

    Private HomePhoneNrField As String

    Private HomePhoneTypeInField As System.Nullable(Of Boolean)

    ''' <summary>
    ''' ID is non-nullable, so a message without it leaves the default Guid in place instead of
    ''' signalling that the value is absent.
    ''' </summary>
    Private IDField As System.Guid

    ''' <summary>
    ''' "ID" is written before "IncomeFamilyDeletedList" because ordinal comparison of the second
    ''' characters puts 'D' (0x44) ahead of 'n' (0x6E).
    ''' </summary>
    Private IncomeFamilyDeletedListField() As IncomeFamily

    Private IncomeFamilyListField() As IncomeFamily

    ''' <summary>
    ''' Date (DateTime) values are written according to their Kind: Utc gets a Z suffix, Local gets
    ''' the writing machine's offset, and Unspecified gets neither. An Unspecified value read on a
    ''' machine in another zone can therefore be taken as a different instant. The DateTimeOffset
    ''' fields in the related types carry their own offset and do not have this problem.
    ''' </summary>
    Private InsertDtField As Date

    ''' <summary>
    ''' The insert and modify staff IDs sit beside InsertDt and ModifyDt. No code in this class sets
    ''' any of the four automatically, so the caller must fill each pair when a record is created or
    ''' changed.
    ''' </summary>
    Private InsertStfpIDField As System.Guid

    Private InvestigatorCdField As String

    ''' <summary>
    ''' Nothing checks that ModifyDt falls on or after InsertDt. When read back, a value with a Z
    ''' suffix returns with Kind Utc. A value with an offset is converted to the reading machine's
    ''' local time with Kind Local. A value with neither stays Unspecified.
    ''' </summary>
    Private ModifyDtField As Date

    Private ModifyStfpIDField As System.Guid

    Private MotherEducationCdField As String

    ''' <summary>
    ''' Each list is written as one wrapper element named after the property, with one child per
    ''' entry. A Nothing entry inside the array is written as a nil child and comes back as Nothing.
    ''' </summary>
    Private MotorVoterDeletedListField() As MotorVoter

    Private MotorVoterListField() As MotorVoter

    ''' <summary>
    ''' Unlike the nullable flags above, this flag cannot record "not answered". A missing value
    ''' reads as False.
    ''' </summary>
    Private NeedInterpreterInField As Boolean

    Private OrganizationTypeCdField As String

    Private OutputLanguageCdField As String

    Private PreferredAppointmentDayCdField As String

    Private PreferredAppointmentTimeCdField As String

    ''' <summary>
    ''' Unlike Educator_ID, this preference is a free string rather than a Guid, so it is not
    ''' matched against any record here.
    ''' </summary>
    Private PreferredStaffPersonField As String

    ''' <summary>
    ''' RefOrg_ID, ReferralOther and ReferredToWICCd are stored independently. Nothing requires them
    ''' to be set together, or stops them from being set together.
    ''' </summary>
    Private RefOrg_IDField As System.Nullable(Of System.Guid)

    Private ReferralOtherField As String

    Private ReferredToWICCdField As String

    Private ResidencyDeletedListField() As Residency

    Private ResidencyListField() As Residency

    Private ScannedDocumentDeletedListField() As ScannedDocument

    Private ScannedDocumentListField() As ScannedDocument

    Private SignatureImageDeletedListField() As SignatureImage

    Private SignatureImageListField() As SignatureImage

    Private SpokenLanguageCdField As String

    ''' <summary>
    ''' Every property below simply passes values through with no validation. Codes, phone parts and
    ''' email text are stored exactly as set, including Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property AltPhoneAreaCd() As String
        Get
            ' Accessors read and write the backing field directly with no locking. If threads
            ' share an instance and write to it, they need outside synchronization.
            Return Me.AltPhoneAreaCdField
        End Get
        Set
            ' The class carries DebuggerStepThrough, so the debugger steps over this setter and
            ' the others rather than into them. To watch a value change, break at the caller.
            Me.AltPhoneAreaCdField = value
        End Set
    End Property

    ''' <summary>
    ''' The serializer reads and writes through these properties, not through the fields. Renaming a
    ''' backing field therefore leaves the wire format as it was.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property AltPhoneNr() As String
        Get
            Return Me.AltPhoneNrField
        End Get
        Set
            Me.AltPhoneNrField = value
        End Set
    End Property

    ''' <summary>
    ''' When reading, the serializer expects members in the fixed ordinal order. If a peer writes an
    ''' element out of sequence, that element is skipped and the field keeps its default.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property AltPhoneOwnerCd() As String
        Get
            Return Me.AltPhoneOwnerCdField
        End Get
        Set
            Me.AltPhoneOwnerCdField = value
        End Set
    End Property

    ''' <summary>
    ''' On the wire, Nothing is written as a nil element and True or False as text, so a receiver
    ''' sees all three states.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property AltPhoneTypeIn() As System.Nullable(Of Boolean)
        Get
            Return Me.AltPhoneTypeInField
        End Get
        Set
            Me.AltPhoneTypeInField = value
        End Set
    End Property

    ''' <summary>
    ''' IsRequired stays False for every member, so a message without this element still
    ''' deserializes. The field then stays Nothing rather than becoming an empty array.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property AppointmentHistoryReadOnlyDeletedList() As AppointmentHistoryReadOnly()
        Get
            ' The getter returns the stored array itself. A caller that changes entries in the
            ' returned array changes this object's state as well.
            Return Me.AppointmentHistoryReadOnlyDeletedListField
        End Get
        Set
            Me.AppointmentHistoryReadOnlyDeletedListField = value
        End Set
    End Property

    ''' <summary>
    ''' This property has a public setter like all the others, whatever its type name says. Nothing
    ''' here stops callers from replacing the array or its entries.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property AppointmentHistoryReadOnlyList() As AppointmentHistoryReadOnly()
        Get
            Return Me.AppointmentHistoryReadOnlyListField
        End Get
        Set
            Me.AppointmentHistoryReadOnlyListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property BFPC_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.BFPC_IDField
        End Get
        Set
            Me.BFPC_IDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CustomerServiceDeletedList() As CustomerService()
        Get
            Return Me.CustomerServiceDeletedListField
        End Get
        Set
            Me.CustomerServiceDeletedListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CustomerServiceList() As CustomerService()
        Get
            Return Me.CustomerServiceListField
        End Get
        Set
            Me.CustomerServiceListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property DoNotCallAlternateIn() As System.Nullable(Of Boolean)
        Get
            Return Me.DoNotCallAlternateInField
        End Get
        Set
            Me.DoNotCallAlternateInField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property DoNotCallIn() As System.Nullable(Of Boolean)
        Get
            Return Me.DoNotCallInField
        End Get
        Set
            Me.DoNotCallInField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property DoNotMailIn() As System.Nullable(Of Boolean)
        Get
            Return Me.DoNotMailInField
        End Get
        Set
            Me.DoNotMailInField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property DoNotTextAlternateIn() As System.Nullable(Of Boolean)
        Get
            Return Me.DoNotTextAlternateInField
        End Get
        Set
            Me.DoNotTextAlternateInField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property DoNotTextHomeIn() As System.Nullable(Of Boolean)
        Get
            Return Me.DoNotTextHomeInField
        End Get
        Set
            Me.DoNotTextHomeInField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Educator_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.Educator_IDField
        End Get
        Set
            Me.Educator_IDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property EmailAddress() As String
        Get
            Return Me.EmailAddressField
        End Get
        Set
            Me.EmailAddressField = value
        End Set
    End Property

    ''' <summary>
    ''' Because EmitDefaultValue is left at True, the default value is written like any other. A
    ''' receiver cannot tell it apart from a value that was set on purpose.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FFFamilyID() As Integer
        Get
            Return Me.FFFamilyIDField
        End Get
        Set
            Me.FFFamilyIDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FamilyAddressDeletedList() As FamilyAddress()
        Get
            Return Me.FamilyAddressDeletedListField
        End Get
        Set
            Me.FamilyAddressDeletedListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FamilyAddressList() As FamilyAddress()
        Get
            Return Me.FamilyAddressListField
        End Get
        Set
            Me.FamilyAddressListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FamilyCarePlanDeletedList() As FamilyCarePlan()
        Get
            Return Me.FamilyCarePlanDeletedListField
        End Get
        Set
            Me.FamilyCarePlanDeletedListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FamilyCarePlanList() As FamilyCarePlan()
        Get
            Return Me.FamilyCarePlanListField
        End Get
        Set
            Me.FamilyCarePlanListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FamilyClinicDeletedList() As FamilyClinic()
        Get
            Return Me.FamilyClinicDeletedListField
        End Get
        Set
            Me.FamilyClinicDeletedListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FamilyClinicList() As FamilyClinic()
        Get
            Return Me.FamilyClinicListField
        End Get
        Set
            Me.FamilyClinicListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FamilyMemberDeletedList() As FamilyMember()
        Get
            Return Me.FamilyMemberDeletedListField
        End Get
        Set
            Me.FamilyMemberDeletedListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FamilyMemberList() As FamilyMember()
        Get
            Return Me.FamilyMemberListField
        End Get
        Set
            Me.FamilyMemberListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FamilyReferralDeletedList() As FamilyReferral()
        Get
            Return Me.FamilyReferralDeletedListField
        End Get
        Set
            Me.FamilyReferralDeletedListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FamilyReferralList() As FamilyReferral()
        Get
            Return Me.FamilyReferralListField
        End Get
        Set
            Me.FamilyReferralListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property HomePhoneAreaCd() As String
        Get
            Return Me.HomePhoneAreaCdField
        End Get
        Set
            Me.HomePhoneAreaCdField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property HomePhoneNr() As String
        Get
            Return Me.HomePhoneNrField
        End Get
        Set
            Me.HomePhoneNrField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property HomePhoneTypeIn() As System.Nullable(Of Boolean)
        Get
            Return Me.HomePhoneTypeInField
        End Get
        Set
            Me.HomePhoneTypeInField = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing here generates an ID or checks that one was assigned. Code that creates a new
    ''' instance must set it before using it to identify the family.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ID() As System.Guid
        Get
            Return Me.IDField
        End Get
        Set
            Me.IDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property IncomeFamilyDeletedList() As IncomeFamily()
        Get
            Return Me.IncomeFamilyDeletedListField
        End Get
        Set
            Me.IncomeFamilyDeletedListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property IncomeFamilyList() As IncomeFamily()
        Get
            Return Me.IncomeFamilyListField
        End Get
        Set
            Me.IncomeFamilyListField = value
        End Set
    End Property

    ''' <summary>
    ''' The setter does not force a Kind, so InsertDt and ModifyDt can hold a mix of Utc, Local and
    ''' Unspecified values. Comparing two Date values compares ticks only and ignores Kind, so such
    ''' a mix can compare in a misleading order.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property InsertDt() As Date
        Get
            Return Me.InsertDtField
        End Get
        Set
            Me.InsertDtField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property InsertStfpID() As System.Guid
        Get
            Return Me.InsertStfpIDField
        End Get
        Set
            Me.InsertStfpIDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property InvestigatorCd() As String
        Get
            Return Me.InvestigatorCdField
        End Get
        Set
            Me.InvestigatorCdField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ModifyDt() As Date
        Get
            Return Me.ModifyDtField
        End Get
        Set
            Me.ModifyDtField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ModifyStfpID() As System.Guid
        Get
            Return Me.ModifyStfpIDField
        End Get
        Set
            Me.ModifyStfpIDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property MotherEducationCd() As String
        Get
            Return Me.MotherEducationCdField
        End Get
        Set
            Me.MotherEducationCdField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property MotorVoterDeletedList() As MotorVoter()
        Get
            Return Me.MotorVoterDeletedListField
        End Get
        Set
            Me.MotorVoterDeletedListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property MotorVoterList() As MotorVoter()
        Get
            Return Me.MotorVoterListField
        End Get
        Set
            Me.MotorVoterListField = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing links this flag to SpokenLanguageCd or OutputLanguageCd. A True flag with no
    ''' language code, or a language code with a False flag, is stored as given.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property NeedInterpreterIn() As Boolean
        Get
            Return Me.NeedInterpreterInField
        End Get
        Set
            Me.NeedInterpreterInField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property OrganizationTypeCd() As String
        Get
            Return Me.OrganizationTypeCdField
        End Get
        Set
            Me.OrganizationTypeCdField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property OutputLanguageCd() As String
        Get
            Return Me.OutputLanguageCdField
        End Get
        Set
            Me.OutputLanguageCdField = value
        End Set
    End Property

    ''' <summary>
    ''' Day and time preferences are separate codes. Either can be set without the other, and no
    ''' combination is checked.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property PreferredAppointmentDayCd() As String
        Get
            Return Me.PreferredAppointmentDayCdField
        End Get
        Set
            Me.PreferredAppointmentDayCdField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property PreferredAppointmentTimeCd() As String
        Get
            Return Me.PreferredAppointmentTimeCdField
        End Get
        Set
            Me.PreferredAppointmentTimeCdField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property PreferredStaffPerson() As String
        Get
            Return Me.PreferredStaffPersonField
        End Get
        Set
            Me.PreferredStaffPersonField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property RefOrg_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.RefOrg_IDField
        End Get
        Set
            Me.RefOrg_IDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ReferralOther() As String
        Get
            Return Me.ReferralOtherField
        End Get
        Set
            Me.ReferralOtherField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ReferredToWICCd() As String
        Get
            Return Me.ReferredToWICCdField
        End Get
        Set
            Me.ReferredToWICCdField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ResidencyDeletedList() As Residency()
        Get
            Return Me.ResidencyDeletedListField
        End Get
        Set
            Me.ResidencyDeletedListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ResidencyList() As Residency()
        Get
            Return Me.ResidencyListField
        End Get
        Set
            Me.ResidencyListField = value
        End Set
    End Property

    ''' <summary>
    ''' Scanned documents and signature images travel inside this object, so every serialized family
    ''' carries all of their entries. Nothing here limits how many there are, so the message grows
    ''' with each one added.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ScannedDocumentDeletedList() As ScannedDocument()
        Get
            Return Me.ScannedDocumentDeletedListField
        End Get
        Set
            Me.ScannedDocumentDeletedListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ScannedDocumentList() As ScannedDocument()
        Get
            Return Me.ScannedDocumentListField
        End Get
        Set
            Me.ScannedDocumentListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property SignatureImageDeletedList() As SignatureImage()
        Get
            Return Me.SignatureImageDeletedListField
        End Get
        Set
            Me.SignatureImageDeletedListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property SignatureImageList() As SignatureImage()
        Get
            Return Me.SignatureImageListField
        End Get
        Set
            Me.SignatureImageListField = value
        End Set
    End Property

    ''' <summary>
    ''' SpokenLanguageCd is the last member in ordinal order, so it is the final element written for
    ''' this type. It follows SignatureImageList because 'p' (0x70) sorts after 'i' (0x69).
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property SpokenLanguageCd() As String
        Get
            Return Me.SpokenLanguageCdField
        End Get
        Set
            Me.SpokenLanguageCdField = value
        End Set
    End Property
End Class
