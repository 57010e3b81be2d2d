Imports System.Runtime.Serialization

''' <summary>
''' Wire contract for a participant sanction. ClaimRequestedIn is a plain Boolean, so an absent
''' element reads as False.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects", Name:="ParticipantSanction")> _
Public Class ParticipantSanction
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

    ''' <summary>
    ''' Each backing field has no logic of its own. The serializer reads and writes it through the
    ''' DataMember property below, so each property's name is also its element name on the wire.
    ''' </summary>
    Private ClaimRequestedInField As Boolean

    ''' <summary>
    ''' StartDt and EndDt are both non-nullable, and a missing element reads as
    ''' DateTimeOffset.MinValue. This type does not relate one date to the other, so any ordering
    ''' between them is left to callers.
    ''' </summary>
    Private EndDtField As DateTimeOffset

    ''' <summary>
    ''' A missing ID element leaves Guid.Empty, and nothing here rejects that value or tells it
    ''' apart from a real key.
    ''' </summary>
    Private IDField As System.Guid

    ''' <summary>
    ''' InsertDt and ModifyDt are Date, unlike the DateTimeOffset sanction period, so they carry a
    ''' DateTime Kind instead of an offset. When absent they read as Date.MinValue.
    ''' </summary>
    Private InsertDtField As Date

    ''' <summary>
    ''' Like the other non-nullable Guid fields, this one reads as Guid.Empty when its element is
    ''' absent.
    ''' </summary>
    Private InsertStfpIDField As System.Guid

    Private ModifyDtField As Date

    Private ModifyStfpIDField As System.Guid

    ''' <summary>
    ''' Part_ID cannot be Nothing, so an absent element gives Guid.Empty and cannot be detected as
    ''' missing.
    ''' </summary>
    Private Part_IDField As System.Guid

    ''' <summary>
    ''' SI_ID may be Nothing, while Part_ID is always written.
    ''' </summary>
    Private SI_IDField As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' SanctionTypeCd is unchecked here, and an absent element leaves it Nothing.
    ''' </summary>
    Private SanctionTypeCdField As String

    Private StartDtField As DateTimeOffset

    ''' <summary>
    ''' No Name or Order is set on any member here. Each element therefore takes its property's
    ''' name, and the members are written alphabetically after the base class's members. Renaming a
    ''' property changes the contract.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ClaimRequestedIn() As Boolean
        Get
            Return Me.ClaimRequestedInField
        End Get
        Set(value As Boolean)
            Me.ClaimRequestedInField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property EndDt() As DateTimeOffset
        Get
            Return Me.EndDtField
        End Get
        Set(value As DateTimeOffset)
            Me.EndDtField = value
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

    ''' <summary>
    ''' The setter stores the value as given and does no time zone adjustment, so whatever Kind the
    ''' caller supplies goes onto the wire.
    ''' </summary>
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
    Public Property Part_ID() As System.Guid
        Get
            Return Me.Part_IDField
        End Get
        Set(value As System.Guid)
            Me.Part_IDField = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing passes straight through both accessors, so callers must test HasValue before reading
    ''' Value or the read throws.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property SI_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.SI_IDField
        End Get
        Set(value As System.Nullable(Of System.Guid))
            Me.SI_IDField = value
        End Set
    End Property

    ''' <summary>
    ''' Any string is accepted, including empty or whitespace. Callers compare codes themselves.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property SanctionTypeCd() As String
        Get
            Return Me.SanctionTypeCdField
        End Get
        Set(value As String)
            Me.SanctionTypeCdField = value
        End Set
    End Property

    ''' <summary>
    ''' A Date assigned here widens implicitly to DateTimeOffset. Local and Unspecified kinds take
    ''' the machine's local offset and Utc takes zero, so the same clock time can serialize
    ''' differently across servers.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property StartDt() As DateTimeOffset
        Get
            Return Me.StartDtField
        End Get
        Set(value As DateTimeOffset)
            Me.StartDtField = value
        End Set
    End Property
End Class
