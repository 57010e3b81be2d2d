' Holds one row of a BFPC assignment search result as a data contract that a service can serialize
' and return to its caller. Each public property carries DataMemberAttribute and wraps one private
' backing field, so the serializer reads and writes the row through the getters and setters rather
' than through the fields. No property reads another and none keeps extra state, so members can be
' set in any order and no call sequence is needed. Nullable types let a row carry a missing value
' as Nothing, while BFam_ID and FFFamilyID always hold a value of their type.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' represents BFPC Assignment Search Result row 
''' </summary>
<DataContractAttribute()> _
Public Class BFPCAssigmentSearch
    Inherits WICBusinessObject

    ''' <summary>
    ''' The backing fields are not serialized themselves, because only the properties carry
    ''' DataMemberAttribute. Fields and properties are declared in name order with uppercase before
    ''' lowercase, which is the data contract serializer's default order for members without an
    ''' explicit Order. For example, BFPreviousin comes before BFam_ID, and Spokenlanguagecd comes
    ''' before donotcallin.
    ''' </summary>
    Private BFPCExitDtField As Nullable(Of DateTimeOffset)
    ''' <summary>
    ''' BFPCID is nullable while BFam_ID is not, so a row can exist without a BFPCID. Check HasValue
    ''' before reading Value, because Value throws InvalidOperationException when the field holds
    ''' Nothing.
    ''' </summary>
    Private BFPCIDField As Nullable(Of Guid)
    Private BFPCInterestinField As Nullable(Of Boolean)
    Private BFPCNextcontactDtField As Nullable(Of DateTimeOffset)
    Private BFPreviousinField As Nullable(Of Boolean)
    ''' <summary>
    ''' This is a plain Guid, not a Nullable. A row that never had it assigned still holds the
    ''' default Guid rather than Nothing, so a null check cannot show that it was left unset.
    ''' </summary>
    Private BFam_IDField As Guid
    Private BFinterestinField As Nullable(Of Boolean)
    ''' <summary>
    ''' Birthdt is a Date with no offset, while EDD and the BFPC dates are DateTimeOffset and keep
    ''' their offset. Comparing Birthdt with those values needs an explicit conversion first.
    ''' </summary>
    Private BirthdtField As Nullable(Of Date)
    Private EDDField As Nullable(Of DateTimeOffset)
    ''' <summary>
    ''' FFFamilyID is a non-nullable Integer, so an unassigned value reads as 0 rather than Nothing.
    ''' The other FF identifiers in this row are nullable.
    ''' </summary>
    Private FFFamilyIDField As Integer
    ''' <summary>
    ''' A Short only holds -32768 through 32767. Narrowing a larger Integer, such as 40000, to Short
    ''' raises OverflowException before this setter ever runs.
    ''' </summary>
    Private FFLocalAgencyIDField As Nullable(Of Short)
    Private FFclinicIdField As Nullable(Of Integer)
    Private FFmemberIDField As Nullable(Of Integer)
    ''' <summary>
    ''' String fields start as Nothing. The setters store exactly what they receive, without
    ''' trimming or checking, so Nothing and an empty string stay distinct after the row is
    ''' serialized and read back.
    ''' </summary>
    Private FirstnameField As String
    Private InvestigatorCdField As String
    Private LastnameField As String
    Private MiddlenameField As String
    Private PartIDField As Nullable(Of Guid)
    Private ParticipanttypecdField As String
    ''' <summary>
    ''' No range is enforced here, so a negative count or Nothing passes through unchanged.
    ''' </summary>
    Private PostpartummonthsField As Nullable(Of Integer)
    Private SpokenlanguagecdField As String
    Private donotcallinField As Nullable(Of Boolean)
    Private lastnamesuffixField As String
    Private stafffirstnameField As String
    Private stafflastnameField As String

    ''' <summary>
    ''' BFPC Exit date
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property BFPCExitDt() As Nullable(Of DateTimeOffset)
        Get
            ' The serializer calls this getter when it writes the row. It returns the stored value
            ' as is, so a Nothing stored here is written out as a nil value.
            Return Me.BFPCExitDtField
        End Get
        Set(ByVal value As Nullable(Of DateTimeOffset))
            ' The serializer also calls this setter when it reads a row back. Any check added here
            ' would therefore run during deserialization as well, and a check that throws would
            ' fail the whole row.
            Me.BFPCExitDtField = value
        End Set
    End Property

    ''' <summary>
    ''' BFPCID
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property BFPCID() As Nullable(Of Guid)
        Get
            Return Me.BFPCIDField
        End Get
        Set(ByVal value As Nullable(Of Guid))
            Me.BFPCIDField = value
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
            ' Reading BFam_ID cannot throw the way BFPCID.Value can, because a Guid value is
            ' always present.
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
    ''' FFAmilyID
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property FFFamilyID() As Integer
        Get
            ' A row built without assigning this property reports 0 here. Code that treats 0 as
            ' "no family" relies on that default.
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
            ' The property type matches the field, so callers that pass an Integer must narrow it
            ' to Short themselves, with the range limit noted on the field.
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
    ''' First name of the participant.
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
    ''' Last name of the participant.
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
    ''' Partid
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property PartID() As Nullable(Of Guid)
        Get
            ' PartID is nullable like BFPCID, so a row without a PartID returns Nothing here
            ' rather than a default Guid.
            Return Me.PartIDField
        End Get
        Set(ByVal value As Nullable(Of Guid))
            Me.PartIDField = value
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
    ''' Post partum months
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property Postpartummonths() As Nullable(Of Integer)
        Get
            Return Me.PostpartummonthsField
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.PostpartummonthsField = value
        End Set
    End Property

    ''' <summary>
    ''' Spoken language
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
    ''' Stafffirstname
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property stafffirstname() As String
        Get
            ' stafffirstname and stafflastname are stored separately and nothing here joins them.
            ' A caller that builds a display name has to handle either part being Nothing.
            Return Me.stafffirstnameField
        End Get
        Set(ByVal value As String)
            Me.stafffirstnameField = value
        End Set
    End Property

    ''' <summary>
    ''' Stafflastname
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property stafflastname() As String
        Get
            Return Me.stafflastnameField
        End Get
        Set(ByVal value As String)
            ' To add a member, declare a new backing field and a property with
            ' DataMemberAttribute. The property name becomes its serialized name and decides where
            ' it falls in the default member order.
            Me.stafflastnameField = value
        End Set
    End Property


End Class
