' Carries one scanned document as a flat data contract: the raw file bytes, a file extension and
' description, a scan time, and three nullable owner IDs, plus audit fields.
Imports System.Runtime.Serialization

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects", Name:="ParticipantScannedDocument")> _
Public Class ParticipantScannedDocument
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

    ''' <summary>
    ''' BFam_ID, Part_Id and Vend_ID are all nullable, so the type lets a document carry any
    ''' combination of them, including none. Nothing here requires exactly one.
    ''' </summary>
    Private BFam_IDField As System.Nullable(Of System.Guid)

    Private DescriptionField As String

    ''' <summary>
    ''' DocumentImage holds the whole file in memory. The serializer writes a byte array as base64
    ''' text, so 3,000 bytes become 4,000 characters on the wire.
    ''' </summary>
    Private DocumentImageField() As Byte

    ''' <summary>
    ''' FileExtension is a free string; nothing checks it against the bytes in DocumentImage or
    ''' normalizes a leading dot or its case.
    ''' </summary>
    Private FileExtensionField As String

    Private IDField As System.Guid

    Private InsertDtField As Date

    Private InsertStfpIDField As System.Guid

    Private ModifyDtField As Date

    Private ModifyStfpIDField As System.Guid

    ''' <summary>
    ''' Part_Id ends in lowercase "d", unlike Part_ID in the other contracts. The element name
    ''' follows this casing, and case-sensitive XML matching treats the two as different names.
    ''' </summary>
    Private Part_IdField As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' ScannedDtTm is a non-nullable DateTimeOffset, so an unset scan time travels as
    ''' DateTimeOffset.MinValue with a zero offset.
    ''' </summary>
    Private ScannedDtTmField As DateTimeOffset

    Private Vend_IDField As System.Nullable(Of System.Guid)

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property BFam_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.BFam_IDField
        End Get
        Set(value As System.Nullable(Of System.Guid))
            Me.BFam_IDField = value
        End Set
    End Property

    ''' <summary>
    ''' The brackets around Description do not become part of the name; the property and its element
    ''' are both named Description.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property [Description]() As String
        Get
            Return Me.DescriptionField
        End Get
        Set(value As String)
            Me.DescriptionField = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the stored array itself, not a copy, so a caller that overwrites bytes in
    ''' the returned array changes this document's image.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property DocumentImage() As Byte()
        Get
            Return Me.DocumentImageField
        End Get
        Set(value As Byte())
            Me.DocumentImageField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FileExtension() As String
        Get
            Return Me.FileExtensionField
        End Get
        Set(value As String)
            Me.FileExtensionField = value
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

    ''' <summary>
    ''' Part_Id is nullable here, whereas other contracts use a required Part_ID. Callers must check
    ''' HasValue before reading Value.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Part_Id() As System.Nullable(Of System.Guid)
        Get
            Return Me.Part_IdField
        End Get
        Set(value As System.Nullable(Of System.Guid))
            Me.Part_IdField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ScannedDtTm() As DateTimeOffset
        Get
            Return Me.ScannedDtTmField
        End Get
        Set(value As DateTimeOffset)
            Me.ScannedDtTmField = value
        End Set
    End Property

    ''' <summary>
    ''' Vend_ID sorts last in ordinal order because "V" follows "S".
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Vend_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.Vend_IDField
        End Get
        Set(value As System.Nullable(Of System.Guid))
            Me.Vend_IDField = value
        End Set
    End Property
End Class
