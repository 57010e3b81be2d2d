' Carries one check row of a check book as a data contract. The row holds its check number, a key
' named FMCB_ID, a vendor identifier string, redemption and bank-reject amounts and dates, a
' bank-extract counter, date and flag, and the LostStolenIn and VoidIn flags. Its bank-extract and
' bank-reject members have the same names and types as those on FI. Like the other contracts, it
' stores every assigned value unchanged, with no checks between members.
Imports System.Runtime.Serialization

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="FMCheckBookDetail", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class FMCheckBookDetail
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

    ''' <summary>
    ''' BankExtractCtr is a Short, as on FI, and is limited to -32768 through 32767. Nothing here
    ''' increments it or ties it to BankExtractIn or BankExtractDt.
    ''' </summary>
    Private BankExtractCtrField As Short
    Private BankExtractDtField As System.Nullable(Of DateTimeOffset)
    Private BankExtractInField As Boolean
    Private BankRejectAmtField As System.Nullable(Of Decimal)
    Private BankRejectCdField As String
    Private BankRejectDtField As System.Nullable(Of DateTimeOffset)
    ''' <summary>
    ''' CheckNr is a plain Integer, so it is 0 when unset and is always sent. It is not checked
    ''' against the owning book's FirstCheckNr and LastCheckNr.
    ''' </summary>
    Private CheckNrField As Integer
    Private FMCB_IDField As Guid
    ''' <summary>
    ''' FMVendorID is a String, unlike the Guid Vend_ID on FI, so the two cannot be compared without
    ''' a conversion.
    ''' </summary>
    Private FMVendorIDField As String
    Private IDField As Guid
    Private InsertDtField As Date
    Private InsertStfpIDField As Guid
    Private LostStolenInField As Boolean
    ''' <summary>
    ''' The member and its element are named RedemptionAm, not RedemptionAmt as on FI, so code or
    ''' peers that map by name must use this exact spelling.
    ''' </summary>
    Private RedemptionAmField As System.Nullable(Of Decimal)
    Private RedemptionDtField As System.Nullable(Of DateTimeOffset)
    ''' <summary>
    ''' VoidIn and LostStolenIn are separate flags, and nothing here stops both from being True at
    ''' once.
    ''' </summary>
    Private VoidInField As Boolean

    <DataMember()> _
    Public Property BankExtractCtr() As Short
        Get
            Return Me.BankExtractCtrField
        End Get
        Set(ByVal value As Short)
            Me.BankExtractCtrField = value
        End Set
    End Property

    <DataMember()> _
    Public Property BankExtractDt() As System.Nullable(Of DateTimeOffset)
        Get
            Return Me.BankExtractDtField
        End Get
        Set(ByVal value As System.Nullable(Of DateTimeOffset))
            Me.BankExtractDtField = value
        End Set
    End Property

    <DataMember()> _
    Public Property BankExtractIn() As Boolean
        Get
            Return Me.BankExtractInField
        End Get
        Set(ByVal value As Boolean)
            Me.BankExtractInField = value
        End Set
    End Property

    <DataMember()> _
    Public Property BankRejectAmt() As System.Nullable(Of Decimal)
        Get
            Return Me.BankRejectAmtField
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            Me.BankRejectAmtField = value
        End Set
    End Property

    <DataMember()> _
    Public Property BankRejectCd() As String
        Get
            Return Me.BankRejectCdField
        End Get
        Set(ByVal value As String)
            Me.BankRejectCdField = value
        End Set
    End Property

    <DataMember()> _
    Public Property BankRejectDt() As System.Nullable(Of DateTimeOffset)
        Get
            Return Me.BankRejectDtField
        End Get
        Set(ByVal value As System.Nullable(Of DateTimeOffset))
            Me.BankRejectDtField = value
        End Set
    End Property

    <DataMember()> _
    Public Property CheckNr() As Integer
        Get
            Return Me.CheckNrField
        End Get
        Set(ByVal value As Integer)
            Me.CheckNrField = value
        End Set
    End Property

    <DataMember()> _
    Public Property FMCB_ID() As Guid
        Get
            Return Me.FMCB_IDField
        End Get
        Set(ByVal value As Guid)
            Me.FMCB_IDField = value
        End Set
    End Property

    <DataMember()> _
    Public Property FMVendorID() As String
        Get
            Return Me.FMVendorIDField
        End Get
        Set(ByVal value As String)
            Me.FMVendorIDField = value
        End Set
    End Property

    <DataMember()> _
    Public Property ID() As Guid
        Get
            Return Me.IDField
        End Get
        Set(ByVal value As Guid)
            Me.IDField = value
        End Set
    End Property

    <DataMember()> _
    Public Property InsertDt() As Date
        Get
            Return Me.InsertDtField
        End Get
        Set(ByVal value As Date)
            Me.InsertDtField = value
        End Set
    End Property

    <DataMember()> _
    Public Property InsertStfpID() As Guid
        Get
            Return Me.InsertStfpIDField
        End Get
        Set(ByVal value As Guid)
            Me.InsertStfpIDField = value
        End Set
    End Property

    ''' <summary>
    ''' The flag is sent as False when never set, the same as when it was cleared.
    ''' </summary>
    <DataMember()> _
    Public Property LostStolenIn() As Boolean
        Get
            Return Me.LostStolenInField
        End Get
        Set(ByVal value As Boolean)
            Me.LostStolenInField = value
        End Set
    End Property

    <DataMember()> _
    Public Property RedemptionAm() As System.Nullable(Of Decimal)
        Get
            Return Me.RedemptionAmField
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            Me.RedemptionAmField = value
        End Set
    End Property

    <DataMember()> _
    Public Property RedemptionDt() As System.Nullable(Of DateTimeOffset)
        Get
            Return Me.RedemptionDtField
        End Get
        Set(ByVal value As System.Nullable(Of DateTimeOffset))
            Me.RedemptionDtField = value
        End Set
    End Property

    <DataMember()> _
    Public Property VoidIn() As Boolean
        Get
            Return Me.VoidInField
        End Get
        Set(ByVal value As Boolean)
            Me.VoidInField = value
        End Set
    End Property
End Class
