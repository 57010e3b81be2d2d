''' <summary>
''' Carries one residency record linked through BFam_ID. It holds a proof-of-address code, an
''' affidavit reason code, an optional SI_ID Guid, a recorded timestamp with offset, and insert and
''' modify stamps. Each property only stores or returns its backing field. The contract name, the
''' namespace and the exact property names define the XML that peers must match.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.Runtime.Serialization.DataContractAttribute(Name:="Residency", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class Residency
    Inherits Global.TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

    ''' <summary>
    ''' The two codes are free strings with no validation here. Both may be set, either may be
    ''' Nothing, and the setters do not relate one to the other.
    ''' </summary>
    Private AffidavitReasonCdField As String
    Private BFam_IDField As System.Guid
    Private IDField As System.Guid
    Private InsertDtField As Date
    Private InsertStfpIDField As System.Guid
    Private ModifyDtField As Date
    Private ModifyStfpIDField As System.Guid
    Private ProofOfAddressCdField As String
    ''' <summary>
    ''' Unset, this holds DateTimeOffset.MinValue, which differs from the Date.MinValue of the unset
    ''' InsertDt and ModifyDt.
    ''' </summary>
    Private RecordedDtField As System.DateTimeOffset
    ''' <summary>
    ''' SI_ID is nullable while BFam_ID is not, so only SI_ID can be omitted. In ordinal order the
    ''' tail of the contract is ProofOfAddressCd, then RecordedDt, then SI_ID, because P sorts
    ''' before R and R sorts before S.
    ''' </summary>
    Private SI_IDField As System.Nullable(Of System.Guid)

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property AffidavitReasonCd() As String
        Get
            Return Me.AffidavitReasonCdField
        End Get
        Set(ByVal value As String)
            Me.AffidavitReasonCdField = value
        End Set
    End Property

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
    Public Property ProofOfAddressCd() As String
        Get
            Return Me.ProofOfAddressCdField
        End Get
        Set(ByVal value As String)
            Me.ProofOfAddressCdField = value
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

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property SI_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.SI_IDField
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            Me.SI_IDField = value
        End Set
    End Property
End Class
