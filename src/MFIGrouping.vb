' Carries one grouping row as a data contract. The row holds nullable keys named FI_ID, GroupID
' and MRx_ID, a nullable Byte sequence number and insert stamps, each stored exactly as assigned.
' Instances travel in FI's MFIGroupingList and MFIGroupingDeletedList arrays.
Imports System.Runtime.Serialization

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="MFIGrouping", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class MFIGrouping
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

    ''' <summary>
    ''' All three keys are nullable, so a row may carry any of them as Nothing, which is sent as
    ''' nil. ID and InsertStfpID are plain Guids and always carry a value.
    ''' </summary>
    Private FI_IDField As System.Nullable(Of Guid)
    Private GroupIDField As System.Nullable(Of Guid)
    Private IDField As Guid
    Private InsertDtField As Date
    Private InsertStfpIDField As Guid
    Private MRx_IDField As System.Nullable(Of Guid)
    ''' <summary>
    ''' SequenceNR allows Nothing or 0 through 255. Converting 256 into it throws OverflowException
    ''' under default checks, and nothing here keeps sequence numbers unique across rows.
    ''' </summary>
    Private SequenceNRField As System.Nullable(Of Byte)

    <DataMember()> _
    Public Property FI_ID() As System.Nullable(Of Guid)
        Get
            Return Me.FI_IDField
        End Get
        Set(ByVal value As System.Nullable(Of Guid))
            Me.FI_IDField = value
        End Set
    End Property

    <DataMember()> _
    Public Property GroupID() As System.Nullable(Of Guid)
        Get
            Return Me.GroupIDField
        End Get
        Set(ByVal value As System.Nullable(Of Guid))
            Me.GroupIDField = value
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
    Public Property MRx_ID() As System.Nullable(Of Guid)
        Get
            Return Me.MRx_IDField
        End Get
        Set(ByVal value As System.Nullable(Of Guid))
            Me.MRx_IDField = value
        End Set
    End Property

    <DataMember()> _
    Public Property SequenceNR() As System.Nullable(Of Byte)
        Get
            Return Me.SequenceNRField
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            Me.SequenceNRField = value
        End Set
    End Property
End Class
