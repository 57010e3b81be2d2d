' Carries caseload search rows, deleted rows, a total count, service messages and a session
' identifier as a data contract whose Name and Namespace must match the peer's exactly.
Imports System.Runtime.Serialization
<DebuggerStepThrough()> <System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> <DataContract(Name:="BFPCCaseloadSearchDatasetEntity", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>
Public Class BFPCCaseloadSearchDatasetEntity
    Implements IExtensibleDataObject

    ''' <summary>
    ''' ExtensionData is not a DataMember; the serializer fills it with received elements this
    ''' contract lacks, so they are sent back out unchanged.
    ''' </summary>
    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData
    <DataMember()> _
    Public Property TotalCount() As Integer
    <DataMember()> _
    Public Property BFPCCaseloadSearchList() As BFPCCaseloadSearch()
    <DataMember()> _
    Public Property BFPCCaseloadSearchDeletedList() As BFPCCaseloadSearch()
    <DataMember()> _
    Public Property Disconnected() As Boolean
    <DataMember()> _
    Public Property ServiceMessages() As String()
    <DataMember()> _
    Public Property SessionID() As Guid

End Class
