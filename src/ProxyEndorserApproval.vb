' Defines a data contract for one record with a begin date, an optional end date and insert and
' modify stamps. The serializer sends it member by member under the contract name and namespace
' below.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects
<System.Diagnostics.DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> _
<DataContract(Name:="ProxyEndorserApproval", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class ProxyEndorserApproval
    Inherits WICBusinessObject

    ''' <summary>
    ''' Deserialization bypasses constructors, so anything placed here affects only objects created
    ''' in code.
    ''' </summary>
    Sub New()

    End Sub

#Region "Properties"

    <DataMember()> _
    Public Property BeginDt As DateTimeOffset
    ''' <summary>
    ''' Nullable, so a missing end is sent as nil, while BeginDt always carries a value.
    ''' </summary>
    <DataMember()> _
    Public Property EndDt As System.Nullable(Of DateTimeOffset)
    <DataMember()> _
    Public Property FMem_ID As Guid
    <DataMember()> _
    Public Property ID As Guid
    <DataMember()> _
    Public Property InsertDt As Date
    <DataMember()> _
    Public Property InsertStfpID As Guid
    <DataMember()> _
    Public Property MemberTypeCd As String
    <DataMember()> _
    Public Property ModifyDt As Date
    <DataMember()> _
    Public Property ModifyStfpID As Guid

#End Region

End Class
