' Carries dual participant search rows, deleted rows, a flag, service messages and a session
' identifier as a data contract bound by the attribute's Name and Namespace.
Imports System.Runtime.Serialization

<DebuggerStepThrough()> <System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> <DataContract(Name:="DualParticipantSearchDatasetEntity", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>
Public Class DualParticipantSearchDatasetEntity
    Implements IExtensibleDataObject

    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData

    ''' <summary>
    ''' The serializer runs no constructor, so members absent from a message keep their defaults and
    ''' these arrays can arrive as Nothing.
    ''' </summary>
    <DataMember()> _
    Public Property DualParticipantSearchList() As DualParticipantSearch()


    <DataMember()> _
    Public Property DualParticipantSearchDeletedList() As DualParticipantSearch()

    <DataMember()> _
    Public Property Disconnected() As Boolean
    <DataMember()> _
    Public Property ServiceMessages() As String()
    <DataMember()> _
    Public Property SessionID() As Guid
End Class
