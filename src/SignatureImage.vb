''' <summary>
''' Carries one captured signature as a data contract. It holds the image bytes, three separate
''' capture-time values, a required BFam_ID, optional FMem_ID and SPP_ID links, a no-signature
''' reason code, a person type, an identity-proof code and user text. Unlike the other classes it
''' has only insert stamps and no modify pair. Each property only stores or returns its field.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.Runtime.Serialization.DataContractAttribute(Name:="SignatureImage", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class SignatureImage
    Inherits Global.TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

    Private BFam_IDField As System.Guid
    ''' <summary>
    ''' The three capture values are independent and nothing keeps them consistent. CaptureDt and
    ''' CaptureDtAsSaved keep an offset, CaptureDtDate does not, and any of them may be Nothing.
    ''' </summary>
    Private CaptureDtField As System.Nullable(Of System.DateTimeOffset)
    Private CaptureDtAsSavedField As System.Nullable(Of System.DateTimeOffset)
    Private CaptureDtDateField As System.Nullable(Of Date)
    ''' <summary>
    ''' As with other byte arrays, the reference is stored and returned without a copy. In ordinal
    ''' order this member follows CaptureDt, CaptureDtAsSaved and CaptureDtDate, because the
    ''' upper-case 'D' in "CaptureDt" sorts before the lower-case 'd' in "Captured".
    ''' </summary>
    Private CapturedImageField() As Byte
    Private FMem_IDField As System.Nullable(Of System.Guid)
    Private IDField As System.Guid
    Private InsertDtField As Date
    ''' <summary>
    ''' The wire name is InsertStfpId with a lower-case d, while the sibling classes use
    ''' InsertStfpID. Peers must use this exact spelling.
    ''' </summary>
    Private InsertStfpIdField As System.Guid
    ''' <summary>
    ''' Nothing here stops both an image and a no-signature reason code from being set, or neither.
    ''' </summary>
    Private NoSignatureReasonCdField As String
    Private PersonTypeField As String
    Private ProofofIdentityCdField As String
    Private SPP_IDField As System.Nullable(Of System.Guid)
    ''' <summary>
    ''' The three code strings and UserText accept Nothing or any text without checks. PersonType is
    ''' ordered before ProofofIdentityCd because 'e' sorts before 'r'.
    ''' </summary>
    Private UserTextField As String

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
    Public Property CaptureDt() As System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me.CaptureDtField
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTimeOffset))
            Me.CaptureDtField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CaptureDtAsSaved() As System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me.CaptureDtAsSavedField
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTimeOffset))
            Me.CaptureDtAsSavedField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CaptureDtDate() As System.Nullable(Of Date)
        Get
            Return Me.CaptureDtDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.CaptureDtDateField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CapturedImage() As Byte()
        Get
            Return Me.CapturedImageField
        End Get
        Set(ByVal value As Byte())
            Me.CapturedImageField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FMem_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.FMem_IDField
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            Me.FMem_IDField = value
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
    Public Property InsertStfpId() As System.Guid
        Get
            Return Me.InsertStfpIdField
        End Get
        Set(ByVal value As System.Guid)
            Me.InsertStfpIdField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property NoSignatureReasonCd() As String
        Get
            Return Me.NoSignatureReasonCdField
        End Get
        Set(ByVal value As String)
            Me.NoSignatureReasonCdField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property PersonType() As String
        Get
            Return Me.PersonTypeField
        End Get
        Set(ByVal value As String)
            Me.PersonTypeField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ProofofIdentityCd() As String
        Get
            Return Me.ProofofIdentityCdField
        End Get
        Set(ByVal value As String)
            Me.ProofofIdentityCdField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property SPP_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.SPP_IDField
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            Me.SPP_IDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property UserText() As String
        Get
            Return Me.UserTextField
        End Get
        Set(ByVal value As String)
            Me.UserTextField = value
        End Set
    End Property
End Class
