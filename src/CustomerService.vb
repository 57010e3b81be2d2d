' Holds one customer service record as a data contract for service calls, with every property a
' plain accessor over a private backing field and no logic linking them. Because the contract name
' and namespace are fixed, the DataMember attributes carry no Name, and no Order is given, the
' wire shape follows the property names, in alphabetical order after the inherited members. The
' closed and recorded dates each appear three times: as a DateTimeOffset, as an AsSaved
' DateTimeOffset and as a Date-typed value. The setters never copy one of these into another, so
' whoever fills the object must keep the three in agreement.
<System.Runtime.Serialization.DataContractAttribute(Name:="CustomerService", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects"), _
 System.Diagnostics.DebuggerStepThrough, _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")> _
Partial Public Class CustomerService
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

    Private BFam_IDField As System.Guid

    ''' <summary>
    ''' A Boolean defaults to False, so a message without this element deserializes as False, which
    ''' cannot be told apart from an explicit False.
    ''' </summary>
    Private CivilRightsInField As Boolean

    ''' <summary>
    ''' ClosedDtField is Nullable, so a record with no closing date can carry Nothing here.
    ''' RecordedDtField below is not Nullable, so it always holds some value.
    ''' </summary>
    Private ClosedDtField As System.Nullable(Of System.DateTimeOffset)

    ''' <summary>
    ''' This field is stored separately from ClosedDtField, and assigning ClosedDt does not change
    ''' it. The two hold only what callers put in each one.
    ''' </summary>
    Private ClosedDtAsSavedField As System.Nullable(Of System.DateTimeOffset)

    ''' <summary>
    ''' This field is Date-typed and has no offset, and nothing in the class derives it from
    ''' ClosedDt. For example, a ClosedDt of 23:30 at -05:00 and a ClosedDtDate of the following day
    ''' can exist together if they are set that way.
    ''' </summary>
    Private ClosedDtDateField As System.Nullable(Of Date)

    Private DescriptionField As String

    Private IDField As System.Guid

    Private InsertDtField As Date

    Private InsertStfpIDField As System.Guid

    Private ModifyDtField As Date

    Private ModifyStfpIDField As System.Guid

    ''' <summary>
    ''' RecordedDtField is non-nullable, so if it is never assigned, it serializes as
    ''' DateTimeOffset.MinValue rather than being left out of the message.
    ''' </summary>
    Private RecordedDtField As System.DateTimeOffset

    Private RecordedDtAsSavedField As System.DateTimeOffset

    Private RecordedDtDateField As Date

    Private ReferredToCdField As String

    Private ResolutionField As String

    Private ServiceTypeCdField As String

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property BFam_ID() As System.Guid
        Get
            Return Me.BFam_IDField
        End Get
        Set
            Me.BFam_IDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CivilRightsIn() As Boolean
        Get
            Return Me.CivilRightsInField
        End Get
        Set
            Me.CivilRightsInField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ClosedDt() As System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me.ClosedDtField
        End Get
        Set
            Me.ClosedDtField = value
        End Set
    End Property

    ''' <summary>
    ''' Callers must check HasValue before reading Value on this property and on ClosedDt, because
    ''' either one can be empty regardless of the other.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ClosedDtAsSaved() As System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me.ClosedDtAsSavedField
        End Get
        Set
            Me.ClosedDtAsSavedField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ClosedDtDate() As System.Nullable(Of Date)
        Get
            Return Me.ClosedDtDateField
        End Get
        Set
            Me.ClosedDtDateField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Description() As String
        Get
            Return Me.DescriptionField
        End Get
        Set
            Me.DescriptionField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ID() As System.Guid
        Get
            Return Me.IDField
        End Get
        Set
            Me.IDField = value
        End Set
    End Property

    ''' <summary>
    ''' InsertDt and ModifyDt are plain Date values with no offset, while the recorded and closed
    ''' values keep one, so comparing across these groups needs an agreed time zone.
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
    Public Property RecordedDt() As System.DateTimeOffset
        Get
            Return Me.RecordedDtField
        End Get
        Set
            Me.RecordedDtField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property RecordedDtAsSaved() As System.DateTimeOffset
        Get
            Return Me.RecordedDtAsSavedField
        End Get
        Set
            Me.RecordedDtAsSavedField = value
        End Set
    End Property

    ''' <summary>
    ''' RecordedDtDate is not Nullable, unlike ClosedDtDate, so a record always carries some
    ''' recorded date even when the closed one is absent.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property RecordedDtDate() As Date
        Get
            Return Me.RecordedDtDateField
        End Get
        Set
            Me.RecordedDtDateField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ReferredToCd() As String
        Get
            Return Me.ReferredToCdField
        End Get
        Set
            Me.ReferredToCdField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Resolution() As String
        Get
            Return Me.ResolutionField
        End Get
        Set
            Me.ResolutionField = value
        End Set
    End Property

    ''' <summary>
    ''' ServiceTypeCd and ReferredToCd store their strings exactly as given, and no check limits
    ''' them to a fixed set of values.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ServiceTypeCd() As String
        Get
            Return Me.ServiceTypeCdField
        End Get
        Set
            Me.ServiceTypeCdField = value
        End Set
    End Property
End Class
