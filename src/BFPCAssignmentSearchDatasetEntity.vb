' Carries assignment search rows, a separate array of deleted rows, a total count, service
' messages and a session identifier as a data contract; its Name and Namespace must match the
' peer's for members to bind.
Imports System.Runtime.Serialization
<DebuggerStepThrough()> <System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> <DataContract(Name:="BFPCAssignmentSearchDatasetEntity", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>
Public Class BFPCAssignmentSearchDatasetEntity
    Implements IExtensibleDataObject

    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData
    <DataMember()> _
    Public Property TotalCount() As Integer
    <DataMember()> _
    Public Property BFPCAssigmentSearchList() As BFPCAssigmentSearch()
    <DataMember()> _
    Public Property BFPCAssigmentSearchDeletedList() As BFPCAssigmentSearch()
    <DataMember()> _
    Public Property Disconnected() As Boolean
    <DataMember()> _
    Public Property ServiceMessages() As String()
    <DataMember()> _
    Public Property SessionID() As Guid

End Class
