''' <summary>
''' Carries one record linked through BFam_ID with two optional yes/no flags (FormCompletedIn and
''' RegisteredIn), the moment it was recorded, and insert and modify stamps. Each property simply
''' stores or returns its backing field. The DataContract name, the namespace and the property names
''' fix the XML shape, and members go out in ordinal name order after the base WICBusinessObject
''' members.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.Runtime.Serialization.DataContractAttribute(Name:="MotorVoter", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class MotorVoter
    Inherits Global.TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

    ''' <summary>
    ''' BFam_ID is a plain Guid, not a nullable one, so an unset link is sent as Guid.Empty rather
    ''' than left out.
    ''' </summary>
    Private BFam_IDField As System.Guid
    ''' <summary>
    ''' Nullable(Of Boolean) gives three states: True, False and Nothing. A caller must test
    ''' HasValue to tell an unanswered flag apart from False.
    ''' </summary>
    Private FormCompletedInField As System.Nullable(Of Boolean)
    Private IDField As System.Guid
    Private InsertDtField As Date
    Private InsertStfpIDField As System.Guid
    Private ModifyDtField As Date
    Private ModifyStfpIDField As System.Guid
    ''' <summary>
    ''' RecordedDt keeps its UTC offset, while InsertDt and ModifyDt are plain Date values. When a
    ''' Date of Local or Unspecified kind is converted to DateTimeOffset, it takes the local offset,
    ''' so comparing the two kinds can shift by that offset.
    ''' </summary>
    Private RecordedDtField As System.DateTimeOffset
    Private RegisteredInField As System.Nullable(Of Boolean)

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property BFam_ID() As System.Guid
        Get
            Return Me.BFam_IDField
        End Get
        Set(ByVal value As System.Guid)
            Me.BFam_IDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FormCompletedIn() As System.Nullable(Of Boolean)
        Get
            Return Me.FormCompletedInField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.FormCompletedInField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ID() As System.Guid
        Get
            Return Me.IDField
        End Get
        Set(ByVal value As System.Guid)
            Me.IDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property InsertDt() As Date
        Get
            Return Me.InsertDtField
        End Get
        Set(ByVal value As Date)
            Me.InsertDtField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property InsertStfpID() As System.Guid
        Get
            Return Me.InsertStfpIDField
        End Get
        Set(ByVal value As System.Guid)
            Me.InsertStfpIDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ModifyDt() As Date
        Get
            Return Me.ModifyDtField
        End Get
        Set(ByVal value As Date)
            Me.ModifyDtField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ModifyStfpID() As System.Guid
        Get
            Return Me.ModifyStfpIDField
        End Get
        Set(ByVal value As System.Guid)
            Me.ModifyStfpIDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property RecordedDt() As System.DateTimeOffset
        Get
            Return Me.RecordedDtField
        End Get
        Set(ByVal value As System.DateTimeOffset)
            Me.RecordedDtField = value
        End Set
    End Property

    ''' <summary>
    ''' The two flags are independent, and nothing here ties one to the other. Any combination can
    ''' be sent, including both set to Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property RegisteredIn() As System.Nullable(Of Boolean)
        Get
            Return Me.RegisteredInField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.RegisteredInField = value
        End Set
    End Property
End Class
