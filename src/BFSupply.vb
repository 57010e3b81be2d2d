' Defines a record that crosses a WCF data contract: the DataContractSerializer writes each
' DataMember property as an element named after it, under the contract name and namespace below,
' together with any members WICBusinessObject declares.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects
<System.Diagnostics.DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> _
<DataContract(Name:="BFSupply", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class BFSupply
    Inherits WICBusinessObject

    <DataMember()> _
    Public Property BP_ID As System.Guid
    <DataMember()> _
    Public Property ID As System.Guid
    <DataMember()> _
    Public Property InsertDt As Date
    <DataMember()> _
    Public Property InsertStfpID As System.Guid
    ''' <summary>
    ''' Nullable, so an unset value is sent as nil instead of an empty Guid.
    ''' </summary>
    <DataMember()> _
    Public Property NSIT_ID As System.Nullable(Of System.Guid)

End Class
