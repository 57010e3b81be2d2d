' Carries one price row as a data contract, using the same field-to-property pattern as FI. The
' row holds average and not-to-exceed amounts, Guid keys named FI_ID and PG_ID, and insert and
' modify stamps. Instances travel inside FI's FIPeerGroupPriceList and FIPeerGroupPriceDeletedList
' arrays, and nothing here sets FI_ID from the owning FI.
Imports System.Runtime.Serialization

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="FIPeerGroupPrice", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class FIPeerGroupPrice
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

    Private AvgPriceAmtField As System.Nullable(Of Decimal)
    ''' <summary>
    ''' FI_ID is a plain Guid here but nullable on MFIGrouping, so this row always sends a value,
    ''' even when it was never set.
    ''' </summary>
    Private FI_IDField As Guid
    Private IDField As Guid
    Private InsertDtField As Date
    Private InsertStfpIDField As Guid
    ''' <summary>
    ''' Unlike FI, this row carries modify stamps. ModifyDt is a Date without offset that defaults
    ''' to Date.MinValue, so an unmodified row is not marked by a nil.
    ''' </summary>
    Private ModifyDtField As Date
    Private ModifyStfpIDField As Guid
    ''' <summary>
    ''' The two amounts are independent nullable values with no ordering check between them.
    ''' </summary>
    Private NotToExceedAmtField As System.Nullable(Of Decimal)
    Private PG_IDField As Guid

    <DataMember()> _
    Public Property AvgPriceAmt() As System.Nullable(Of Decimal)
        Get
            Return Me.AvgPriceAmtField
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            Me.AvgPriceAmtField = value
        End Set
    End Property

    <DataMember()> _
    Public Property FI_ID() As Guid
        Get
            Return Me.FI_IDField
        End Get
        Set(ByVal value As Guid)
            Me.FI_IDField = value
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

    <DataMember()> _
    Public Property ModifyDt() As Date
        Get
            Return Me.ModifyDtField
        End Get
        Set(ByVal value As Date)
            Me.ModifyDtField = value
        End Set
    End Property

    <DataMember()> _
    Public Property ModifyStfpID() As Guid
        Get
            Return Me.ModifyStfpIDField
        End Get
        Set(ByVal value As Guid)
            Me.ModifyStfpIDField = value
        End Set
    End Property

    <DataMember()> _
    Public Property NotToExceedAmt() As System.Nullable(Of Decimal)
        Get
            Return Me.NotToExceedAmtField
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            Me.NotToExceedAmtField = value
        End Set
    End Property

    <DataMember()> _
    Public Property PG_ID() As Guid
        Get
            Return Me.PG_IDField
        End Get
        Set(ByVal value As Guid)
            Me.PG_IDField = value
        End Set
    End Property
End Class
