' Carries waiting list search rows, deleted rows, a flag, service messages and a session
' identifier as a data contract whose Name and Namespace must match the peer's.
Imports System.Runtime.Serialization

<DebuggerStepThrough()> <System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> <DataContract(Name:="WaitingListSearchDatasetEntity", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>
Public Class WaitingListSearchDatasetEntity
    Implements IExtensibleDataObject

    ''' <summary>
    ''' This is not a DataMember; the serializer stores unknown incoming elements here so they
    ''' round-trip.
    ''' </summary>
    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData

    ''' <summary>
    ''' Without an Order setting, members are written alphabetically rather than in declaration
    ''' order.
    ''' </summary>
    <DataMember()> _
    Public Property WaitingListSearchList() As WaitingListSearch()


    <DataMember()> _
        Public Property WaitingListSearchDeletedList() As WaitingListSearch()

    <DataMember()> _
    Public Property Disconnected() As Boolean
    <DataMember()> _
    Public Property ServiceMessages() As String()
    <DataMember()> _
    Public Property SessionID() As Guid
End Class
