''' <summary>
''' Carries one scanned document as a data contract. It holds the image bytes, a file extension, a
''' description, the scan time with offset, three optional Guid links (BFam_ID, Part_Id and
''' Vend_ID), and insert and modify stamps. Each property only reads or writes its field. The
''' serializer fills and reads the object through these properties under the given contract name and
''' namespace.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.Runtime.Serialization.DataContractAttribute(Name:="ScannedDocument", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class ScannedDocument
    Inherits Global.TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

    ''' <summary>
    ''' All three links are nullable, and nothing here requires any of them, or exactly one of them,
    ''' to be set.
    ''' </summary>
    Private BFam_IDField As System.Nullable(Of System.Guid)
    Private DescriptionField As String
    ''' <summary>
    ''' The getter returns the same array the setter stored, with no copy. Changing the array's
    ''' contents after assigning it therefore changes what this object later serializes. In XML the
    ''' bytes travel as base64 text, about 4/3 of the raw size: 300,000 bytes become 400,000
    ''' characters.
    ''' </summary>
    Private DocumentImageField() As Byte
    ''' <summary>
    ''' The extension is stored exactly as given, so any format check, such as a leading dot or
    ''' letter case, must happen elsewhere.
    ''' </summary>
    Private FileExtensionField As String
    Private IDField As System.Guid
    Private InsertDtField As Date
    Private InsertStfpIDField As System.Guid
    Private ModifyDtField As Date
    Private ModifyStfpIDField As System.Guid
    ''' <summary>
    ''' The wire name is Part_Id with a lower-case d, unlike the _ID names beside it. Because
    ''' element names are case-sensitive, this spelling must be kept.
    ''' </summary>
    Private Part_IdField As System.Nullable(Of System.Guid)
    ''' <summary>
    ''' ScannedDtTm keeps its UTC offset, unlike the plain Date stamps. Unset, it is
    ''' DateTimeOffset.MinValue, not Nothing.
    ''' </summary>
    Private ScannedDtTmField As System.DateTimeOffset
    Private Vend_IDField As System.Nullable(Of System.Guid)

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property BFam_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.BFam_IDField
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            Me.BFam_IDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Description() As String
        Get
            Return Me.DescriptionField
        End Get
        Set(ByVal value As String)
            Me.DescriptionField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property DocumentImage() As Byte()
        Get
            Return Me.DocumentImageField
        End Get
        Set(ByVal value As Byte())
            Me.DocumentImageField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FileExtension() As String
        Get
            Return Me.FileExtensionField
        End Get
        Set(ByVal value As String)
            Me.FileExtensionField = value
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
    Public Property Part_Id() As System.Nullable(Of System.Guid)
        Get
            Return Me.Part_IdField
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            Me.Part_IdField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ScannedDtTm() As System.DateTimeOffset
        Get
            Return Me.ScannedDtTmField
        End Get
        Set(ByVal value As System.DateTimeOffset)
            Me.ScannedDtTmField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Vend_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.Vend_IDField
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            Me.Vend_IDField = value
        End Set
    End Property
End Class
