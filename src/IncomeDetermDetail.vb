''' <summary>
''' Carries one income determination detail record as a WCF data contract between a service and its
''' clients. It holds two codes, an optional amount, notes, a Guid link in IncD_ID, and insert and
''' modify stamps. Each property reads or writes its own backing field with no checks or side
''' effects, so callers may set values in any order. The contract name, the namespace and every
''' property name together form the wire format, so renaming any of them changes the XML and stops
''' it matching peers. The serializer writes members of the base WICBusinessObject before these.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.Runtime.Serialization.DataContractAttribute(Name:="IncomeDetermDetail", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class IncomeDetermDetail
    Inherits Global.TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

    ''' <summary>
    ''' The serializer goes through the DataMember properties, not these fields. With no Order
    ''' given, members go out in ordinal name order. For example, ID comes before IncD_ID because
    ''' 'D' sorts before 'n', and IncD_ID comes before IncomeAmt because 'D' sorts before 'o'.
    ''' </summary>
    Private DetermMethodCdField As String
    Private DetermPeriodCdField As String
    Private IDField As System.Guid
    Private IncD_IDField As System.Guid
    ''' <summary>
    ''' This is nullable so that an unknown amount (Nothing) stays distinct from an amount of zero.
    ''' Readers must check HasValue before reading Value, because Value throws
    ''' InvalidOperationException when the amount is empty.
    ''' </summary>
    Private IncomeAmtField As System.Nullable(Of Decimal)
    Private IncomeSourceCdField As String
    ''' <summary>
    ''' The Date and Guid stamps are value types. If they are never set, they hold Date.MinValue and
    ''' Guid.Empty rather than Nothing, and those defaults are serialized like any real value.
    ''' </summary>
    Private InsertDtField As Date
    Private InsertStfpIDField As System.Guid
    Private ModifyDtField As Date
    Private ModifyStfpIdField As System.Guid
    Private NotesField As String

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property DetermMethodCd() As String
        Get
            Return Me.DetermMethodCdField
        End Get
        Set(ByVal value As String)
            Me.DetermMethodCdField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property DetermPeriodCd() As String
        Get
            Return Me.DetermPeriodCdField
        End Get
        Set(ByVal value As String)
            Me.DetermPeriodCdField = value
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
    Public Property IncD_ID() As System.Guid
        Get
            Return Me.IncD_IDField
        End Get
        Set(ByVal value As System.Guid)
            Me.IncD_IDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property IncomeAmt() As System.Nullable(Of Decimal)
        Get
            Return Me.IncomeAmtField
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            Me.IncomeAmtField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property IncomeSourceCd() As String
        Get
            Return Me.IncomeSourceCdField
        End Get
        Set(ByVal value As String)
            Me.IncomeSourceCdField = value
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

    ''' <summary>
    ''' The wire name is ModifyStfpId with a lower-case d, while the sibling classes use
    ''' ModifyStfpID. XML element names are case-sensitive, so this exact spelling must match the
    ''' peer's contract.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ModifyStfpId() As System.Guid
        Get
            Return Me.ModifyStfpIdField
        End Get
        Set(ByVal value As System.Guid)
            Me.ModifyStfpIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Notes and the code strings accept Nothing, empty text or any length, because the setters do
    ''' no trimming or limiting.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Notes() As String
        Get
            Return Me.NotesField
        End Get
        Set(ByVal value As String)
            Me.NotesField = value
        End Set
    End Property
End Class
