' Carries one participant retrieval record as a flat data contract holding a nullable card number,
' three integer identifiers of different widths, an end date and audit fields.
Imports System.Runtime.Serialization

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects", Name:="ParticipantRetrieval")> _
Public Class ParticipantRetrieval
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

    ''' <summary>
    ''' EBTCardNr is a nullable Decimal, so it keeps the numeric value only. For example, an input
    ''' of "0012345" arrives as 12345, and leading zeros are not preserved. It holds up to 28–29
    ''' significant digits.
    ''' </summary>
    Private EBTCardNrField As System.Nullable(Of Decimal)

    ''' <summary>
    ''' EndDt is a non-nullable DateTimeOffset, so it cannot express an open end. When unset it
    ''' holds DateTimeOffset.MinValue.
    ''' </summary>
    Private EndDtField As DateTimeOffset

    ''' <summary>
    ''' FFClinicID and FFFamilyID are Integers covering -2,147,483,648 to 2,147,483,647.
    ''' FFLocalAgencyID is a Short, limited to -32,768 to 32,767.
    ''' </summary>
    Private FFClinicIDField As Integer

    Private FFFamilyIDField As Integer

    ''' <summary>
    ''' Because FFLocalAgencyID is a Short, an incoming value such as 40000 fails to deserialize
    ''' instead of being truncated. Widening it to Integer changes the contract's element type.
    ''' </summary>
    Private FFLocalAgencyIDField As Short

    Private IDField As System.Guid

    Private InsertDtField As Date

    Private InsertStfpIDField As System.Guid

    Private ModifyDtField As Date

    Private ModifyStfpIDField As System.Guid

    ''' <summary>
    ''' PGFullName is a single string with no split into parts, and it is stored exactly as given.
    ''' </summary>
    Private PGFullNameField As String

    Private Part_IDField As System.Guid

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property EBTCardNr() As System.Nullable(Of Decimal)
        Get
            Return Me.EBTCardNrField
        End Get
        Set(value As System.Nullable(Of Decimal))
            Me.EBTCardNrField = value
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

    ''' <summary>
    ''' Default values are sent as written, so an unset FFClinicID goes out as 0 rather than being
    ''' omitted.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FFClinicID() As Integer
        Get
            Return Me.FFClinicIDField
        End Get
        Set(value As Integer)
            Me.FFClinicIDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FFFamilyID() As Integer
        Get
            Return Me.FFFamilyIDField
        End Get
        Set(value As Integer)
            Me.FFFamilyIDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FFLocalAgencyID() As Short
        Get
            Return Me.FFLocalAgencyIDField
        End Get
        Set(value As Short)
            Me.FFLocalAgencyIDField = value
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

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property PGFullName() As String
        Get
            Return Me.PGFullNameField
        End Get
        Set(value As String)
            Me.PGFullNameField = value
        End Set
    End Property

    ''' <summary>
    ''' Part_ID is the only participant key here and is non-nullable; this class does not check it.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Part_ID() As System.Guid
        Get
            Return Me.Part_IDField
        End Get
        Set(value As System.Guid)
            Me.Part_IDField = value
        End Set
    End Property
End Class
