' Carries advanced participant search rows, deleted rows, a flag, service messages and a session
' identifier as a data contract bound by the attribute's Name and Namespace.
Imports System.Runtime.Serialization

<DebuggerStepThrough()> <System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> <DataContract(Name:="RetParticipantAdvSearchDatasetEntity", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>
Public Class RetParticipantAdvSearchDatasetEntity
    Implements IExtensibleDataObject

    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData

    ''' <summary>
    ''' If the message omits this element, no constructor supplies a default, so the array stays
    ''' Nothing and callers must check for it.
    ''' </summary>
    <DataMember()> _
    Public Property RetParticipantAdvSearchList() As RetParticipantAdvSearch()

    <DataMember()> _
    Public Property RetParticipantAdvSearchDeletedList() As RetParticipantAdvSearch()

    <DataMember()> _
    Public Property Disconnected() As Boolean
    <DataMember()> _
    Public Property ServiceMessages() As String()
    <DataMember()> _
    Public Property SessionID() As Guid
End Class
