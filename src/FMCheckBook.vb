' Carries one check-book record as a data contract. The record holds a range of check numbers, a
' total amount, decline status, a recorded time and Guid keys, plus two arrays of
' FMCheckBookDetail rows named as current and deleted. Every member is a plain stored value behind
' a property that the serializer reads and writes. Nothing computes TotalAmt from the detail rows
' or checks that their CheckNr values fall inside the range.
Imports System.Runtime.Serialization

''' <summary>
''' The contract name and namespace must match the peer. Members are written after inherited ones in
''' ordinal name order, so FMCheckBookDetailDeletedList precedes FMCheckBookDetailList, and FMGS_ID
''' precedes FirstCheckNr because 'M' sorts before 'i'.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="FMCheckBook", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class FMCheckBook
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

    Private DBSourceField As String
    ''' <summary>
    ''' DeclinedIn and DeclinedRsnCd are independent. A reason code can be present while the flag is
    ''' False, and the class does not reconcile the two.
    ''' </summary>
    Private DeclinedInField As Boolean
    Private DeclinedRsnCdField As String
    Private FMCheckBookDetailDeletedListField() As FMCheckBookDetail
    Private FMCheckBookDetailListField() As FMCheckBookDetail
    Private FMGS_IDField As Guid
    ''' <summary>
    ''' FirstCheckNr and LastCheckNr are each a nullable Integer, with no check that first is at
    ''' most last. A book with only one end known, such as FirstCheckNr 100 and LastCheckNr Nothing,
    ''' is stored as it is.
    ''' </summary>
    Private FirstCheckNrField As System.Nullable(Of Integer)
    Private IDField As Guid
    Private InsertDtField As Date
    Private InsertStfpIDField As Guid
    Private LastCheckNrField As System.Nullable(Of Integer)
    Private ModifyDtField As Date
    Private ModifyStfpIDField As Guid
    ''' <summary>
    ''' Part_ID is a plain Guid here but nullable on FI, so this record always sends a value for it.
    ''' </summary>
    Private Part_IDField As Guid
    ''' <summary>
    ''' RecordedDt is a non-nullable DateTimeOffset. It defaults to DateTimeOffset.MinValue when
    ''' never set, rather than being sent as nil.
    ''' </summary>
    Private RecordedDtField As DateTimeOffset
    Private TotalAmtField As System.Nullable(Of Decimal)

    <DataMember()> _
    Public Property DBSource() As String
        Get
            Return Me.DBSourceField
        End Get
        Set(ByVal value As String)
            Me.DBSourceField = value
        End Set
    End Property

    <DataMember()> _
    Public Property DeclinedIn() As Boolean
        Get
            Return Me.DeclinedInField
        End Get
        Set(ByVal value As Boolean)
            Me.DeclinedInField = value
        End Set
    End Property

    <DataMember()> _
    Public Property DeclinedRsnCd() As String
        Get
            Return Me.DeclinedRsnCdField
        End Get
        Set(ByVal value As String)
            Me.DeclinedRsnCdField = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the stored array reference, so changes to its elements show through. A
    ''' Nothing array and an empty one serialize differently, as nil versus an empty element.
    ''' </summary>
    <DataMember()> _
    Public Property FMCheckBookDetailList() As FMCheckBookDetail()
        Get
            Return Me.FMCheckBookDetailListField
        End Get
        Set(ByVal value As FMCheckBookDetail())
            Me.FMCheckBookDetailListField = value
        End Set
    End Property

    <DataMember()> _
    Public Property FMCheckBookDetailDeletedList() As FMCheckBookDetail()
        Get
            Return Me.FMCheckBookDetailDeletedListField
        End Get
        Set(ByVal value As FMCheckBookDetail())
            Me.FMCheckBookDetailDeletedListField = value
        End Set
    End Property

    <DataMember()> _
    Public Property FMGS_ID() As Guid
        Get
            Return Me.FMGS_IDField
        End Get
        Set(ByVal value As Guid)
            Me.FMGS_IDField = value
        End Set
    End Property

    <DataMember()> _
    Public Property FirstCheckNr() As System.Nullable(Of Integer)
        Get
            Return Me.FirstCheckNrField
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me.FirstCheckNrField = value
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
    Public Property LastCheckNr() As System.Nullable(Of Integer)
        Get
            Return Me.LastCheckNrField
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me.LastCheckNrField = value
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
    Public Property Part_ID() As Guid
        Get
            Return Me.Part_IDField
        End Get
        Set(ByVal value As Guid)
            Me.Part_IDField = value
        End Set
    End Property

    <DataMember()> _
    Public Property RecordedDt() As DateTimeOffset
        Get
            Return Me.RecordedDtField
        End Get
        Set(ByVal value As DateTimeOffset)
            Me.RecordedDtField = value
        End Set
    End Property

    <DataMember()> _
    Public Property TotalAmt() As System.Nullable(Of Decimal)
        Get
            Return Me.TotalAmtField
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            Me.TotalAmtField = value
        End Set
    End Property
End Class
