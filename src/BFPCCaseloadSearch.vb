' Holds one row of a BFPC caseload search result as a data contract that a service serializes for
' its callers. Every public property is a data member over one private field, with a getter that
' returns it and a setter that stores it. No member reads another, so there is no shared state and
' no required order of calls. Unlike the assignment row, this row carries contact details such as
' address, zip, home phone and a second first and last name. It omits BFPCID, PartID, the
' postpartum count and the staff names.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' represents BFPC Caseload Search Result row 
''' </summary>
<DataContractAttribute()> _
Public Class BFPCCaseloadSearch
    Inherits WICBusinessObject

    ''' <summary>
    ''' Only the properties are serialized, not these fields. Declarations follow name order with
    ''' uppercase before lowercase, which matches the serializer's default member order. For
    ''' example, POBox sorts before Participanttypecd and Zipplus4 before apartment, so a new member
    ''' should be placed by the same rule.
    ''' </summary>
    Private BFPCExitDtField As Nullable(Of DateTimeOffset)
    Private BFPCInterestinField As Nullable(Of Boolean)
    Private BFPCNextcontactDtField As Nullable(Of DateTimeOffset)
    Private BFPreviousinField As Nullable(Of Boolean)
    ''' <summary>
    ''' BFam_ID is a plain Guid. An unassigned row holds the default Guid, not Nothing.
    ''' </summary>
    Private BFam_IDField As Guid
    Private BFinterestinField As Nullable(Of Boolean)
    ''' <summary>
    ''' Birthdt is a Date without an offset, unlike EDD and the BFPC dates, which are
    ''' DateTimeOffset. Mixing them in comparisons needs a conversion.
    ''' </summary>
    Private BirthdtField As Nullable(Of Date)
    Private EDDField As Nullable(Of DateTimeOffset)
    ''' <summary>
    ''' FFFamilyID cannot be Nothing, so an unassigned value reads as 0. FFclinicId and FFmemberID
    ''' are nullable instead.
    ''' </summary>
    Private FFFamilyIDField As Integer
    ''' <summary>
    ''' A Short only holds -32768 through 32767. Narrowing a value like 40000 from Integer raises
    ''' OverflowException before the setter is reached.
    ''' </summary>
    Private FFLocalAgencyIDField As Nullable(Of Short)
    Private FFclinicIdField As Nullable(Of Integer)
    Private FFmemberIDField As Nullable(Of Integer)
    Private FirstnameField As String
    ''' <summary>
    ''' Firstname1 and Lastname1 are independent of Firstname and Lastname and of each other.
    ''' Nothing here requires both halves of the second name to be set together, so either one can
    ''' be Nothing alone.
    ''' </summary>
    Private Firstname1Field As String
    Private InvestigatorCdField As String
    Private LastnameField As String
    Private Lastname1Field As String
    Private MiddlenameField As String
    ''' <summary>
    ''' The address parts are separate strings with no formatting or validation. POBox and the
    ''' street lines can both be filled, and this class does not choose between them.
    ''' </summary>
    Private POBoxField As String
    Private ParticipanttypecdField As String
    Private SpokenlanguagecdField As String
    ''' <summary>
    ''' Zipcode and Zipplus4 are strings, so a value such as "01234" keeps its leading zero, which
    ''' an Integer would drop. Nothing checks that Zipplus4 belongs to Zipcode or that either has a
    ''' fixed length.
    ''' </summary>
    Private ZipcodeField As String
    Private Zipplus4Field As String
    Private apartmentField As String
    ''' <summary>
    ''' donotcallin has three states: True, False and Nothing. Code that tests it with If must
    ''' decide how to treat Nothing, because reading Value on an empty Nullable throws.
    ''' </summary>
    Private donotcallinField As Nullable(Of Boolean)
    ''' <summary>
    ''' The area code and number are kept apart and never combined here. A caller that prints or
    ''' dials the number must join them and must allow for either part being Nothing.
    ''' </summary>
    Private homephoneareacdField As String
    Private homephonenrField As String
    Private lastnamesuffixField As String
    Private streetaddrline1Field As String
    Private streetaddrline2Field As String
    ''' <summary>
    ''' wicstatuscd is free text at this level, and no list of allowed codes is enforced by the
    ''' property.
    ''' </summary>
    Private wicstatuscdField As String

    ''' <summary>
    ''' BFPC Exit date
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property BFPCExitDt() As Nullable(Of DateTimeOffset)
        Get
            ' The serializer calls this getter when it writes the row, so the stored value goes
            ' out unchanged, including Nothing.
            Return Me.BFPCExitDtField
        End Get
        Set(ByVal value As Nullable(Of DateTimeOffset))
            ' The serializer calls this setter when it reads a row, so any validation placed here
            ' would also run during deserialization.
            Me.BFPCExitDtField = value
        End Set
    End Property

    ''' <summary>
    ''' Bfpc interest in
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property BFPCInterestin() As Nullable(Of Boolean)
        Get
            Return Me.BFPCInterestinField
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            Me.BFPCInterestinField = value
        End Set
    End Property

    ''' <summary>
    ''' Bfpc Next contact Dt
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property BFPCNextcontactDt() As Nullable(Of DateTimeOffset)
        Get
            Return Me.BFPCNextcontactDtField
        End Get
        Set(ByVal value As Nullable(Of DateTimeOffset))
            Me.BFPCNextcontactDtField = value
        End Set
    End Property

    ''' <summary>
    ''' Bfpc previous interest
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property BFPreviousin() As Nullable(Of Boolean)
        Get
            Return Me.BFPreviousinField
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            Me.BFPreviousinField = value
        End Set
    End Property

    ''' <summary>
    ''' Bfam_ID
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property BFam_ID() As Guid
        Get
            ' This getter cannot fail on a missing value, because the field is a Guid rather than
            ' a Nullable.
            Return Me.BFam_IDField
        End Get
        Set(ByVal value As Guid)
            Me.BFam_IDField = value
        End Set
    End Property

    ''' <summary>
    ''' Bf interest in
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property BFinterestin() As Nullable(Of Boolean)
        Get
            Return Me.BFinterestinField
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            Me.BFinterestinField = value
        End Set
    End Property

    ''' <summary>
    ''' Birth dt
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property Birthdt() As Nullable(Of Date)
        Get
            Return Me.BirthdtField
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.BirthdtField = value
        End Set
    End Property

    ''' <summary>
    ''' Estimated due date
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property EDD() As Nullable(Of DateTimeOffset)
        Get
            Return Me.EDDField
        End Get
        Set(ByVal value As Nullable(Of DateTimeOffset))
            Me.EDDField = value
        End Set
    End Property

    ''' <summary>
    ''' FFFAmilyID
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property FFFamilyID() As Integer
        Get
            Return Me.FFFamilyIDField
        End Get
        Set(ByVal value As Integer)
            Me.FFFamilyIDField = value
        End Set
    End Property

    ''' <summary>
    ''' FFLocal Agency ID
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property FFLocalAgencyID() As Nullable(Of Short)
        Get
            Return Me.FFLocalAgencyIDField
        End Get
        Set(ByVal value As Nullable(Of Short))
            Me.FFLocalAgencyIDField = value
        End Set
    End Property

    ''' <summary>
    ''' FF clinicId
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property FFclinicId() As Nullable(Of Integer)
        Get
            Return Me.FFclinicIdField
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.FFclinicIdField = value
        End Set
    End Property

    ''' <summary>
    ''' FF member ID
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property FFmemberID() As Nullable(Of Integer)
        Get
            Return Me.FFmemberIDField
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.FFmemberIDField = value
        End Set
    End Property

    ''' <summary>
    ''' FirstName
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property Firstname() As String
        Get
            Return Me.FirstnameField
        End Get
        Set(ByVal value As String)
            Me.FirstnameField = value
        End Set
    End Property

    ''' <summary>
    ''' 2nd family member first name
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property Firstname1() As String
        Get
            ' The getter returns the second first name on its own. Nothing links it to Lastname1,
            ' so a display of the second member has to combine the two.
            Return Me.Firstname1Field
        End Get
        Set(ByVal value As String)
            Me.Firstname1Field = value
        End Set
    End Property

    ''' <summary>
    ''' Investigator
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property InvestigatorCd() As String
        Get
            Return Me.InvestigatorCdField
        End Get
        Set(ByVal value As String)
            Me.InvestigatorCdField = value
        End Set
    End Property

    ''' <summary>
    ''' Family last name
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property Lastname() As String
        Get
            Return Me.LastnameField
        End Get
        Set(ByVal value As String)
            Me.LastnameField = value
        End Set
    End Property

    ''' <summary>
    ''' 2nd family lastname
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property Lastname1() As String
        Get
            Return Me.Lastname1Field
        End Get
        Set(ByVal value As String)
            Me.Lastname1Field = value
        End Set
    End Property

    ''' <summary>
    ''' Middle name
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property Middlename() As String
        Get
            Return Me.MiddlenameField
        End Get
        Set(ByVal value As String)
            Me.MiddlenameField = value
        End Set
    End Property

    ''' <summary>
    ''' Post office box
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property POBox() As String
        Get
            ' POBox is returned as stored. An empty string and Nothing stay distinct because the
            ' setter does not normalize them.
            Return Me.POBoxField
        End Get
        Set(ByVal value As String)
            Me.POBoxField = value
        End Set
    End Property

    ''' <summary>
    ''' Participant type cd
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property Participanttypecd() As String
        Get
            Return Me.ParticipanttypecdField
        End Get
        Set(ByVal value As String)
            Me.ParticipanttypecdField = value
        End Set
    End Property

    ''' <summary>
    ''' Spoken language cd
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property Spokenlanguagecd() As String
        Get
            Return Me.SpokenlanguagecdField
        End Get
        Set(ByVal value As String)
            Me.SpokenlanguagecdField = value
        End Set
    End Property

    ''' <summary>
    ''' Zipcode
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property Zipcode() As String
        Get
            Return Me.ZipcodeField
        End Get
        Set(ByVal value As String)
            Me.ZipcodeField = value
        End Set
    End Property

    ''' <summary>
    ''' Zipplus4
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property Zipplus4() As String
        Get
            ' Zipplus4 is returned without the Zipcode prefix, so a full zip must be assembled by
            ' the caller.
            Return Me.Zipplus4Field
        End Get
        Set(ByVal value As String)
            Me.Zipplus4Field = value
        End Set
    End Property

    ''' <summary>
    ''' Apartment
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property apartment() As String
        Get
            Return Me.apartmentField
        End Get
        Set(ByVal value As String)
            Me.apartmentField = value
        End Set
    End Property

    ''' <summary>
    ''' Do not call in
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property donotcallin() As Nullable(Of Boolean)
        Get
            Return Me.donotcallinField
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            Me.donotcallinField = value
        End Set
    End Property

    ''' <summary>
    ''' Homephoneareacd
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property homephoneareacd() As String
        Get
            Return Me.homephoneareacdField
        End Get
        Set(ByVal value As String)
            Me.homephoneareacdField = value
        End Set
    End Property

    ''' <summary>
    ''' Homephonenr
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property homephonenr() As String
        Get
            Return Me.homephonenrField
        End Get
        Set(ByVal value As String)
            Me.homephonenrField = value
        End Set
    End Property

    ''' <summary>
    ''' Lastnamesuffix
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property lastnamesuffix() As String
        Get
            Return Me.lastnamesuffixField
        End Get
        Set(ByVal value As String)
            Me.lastnamesuffixField = value
        End Set
    End Property

    ''' <summary>
    ''' Streetaddrline1
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property streetaddrline1() As String
        Get
            Return Me.streetaddrline1Field
        End Get
        Set(ByVal value As String)
            Me.streetaddrline1Field = value
        End Set
    End Property

    ''' <summary>
    ''' Streetaddrline2
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property streetaddrline2() As String
        Get
            Return Me.streetaddrline2Field
        End Get
        Set(ByVal value As String)
            Me.streetaddrline2Field = value
        End Set
    End Property

    ''' <summary>
    ''' Wicstatuscd
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property wicstatuscd() As String
        Get
            Return Me.wicstatuscdField
        End Get
        Set(ByVal value As String)
            ' This is the last data member in name order. Adding a member after it means placing
            ' both its field and its property by the same uppercase-then-lowercase ordering.
            Me.wicstatuscdField = value
        End Set
    End Property


End Class
