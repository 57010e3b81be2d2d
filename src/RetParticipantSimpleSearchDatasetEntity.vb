' Carries simple participant search rows, deleted rows, a flag, service messages and a session
' identifier as a data contract whose Name and Namespace must match the peer's.
Imports System.Runtime.Serialization

<DebuggerStepThrough()> <System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> <DataContract(Name:="RetParticipantSimpleSearchDatasetEntity", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>
Public Class RetParticipantSimpleSearchDatasetEntity
    Implements IExtensibleDataObject

    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData

    ''' <summary>
    ''' The property name is the element name, so renaming this property, or its deleted
    ''' counterpart, changes the contract.
    ''' </summary>
    <DataMember()> _
    Public Property RetParticipantSimpleSearchList() As RetParticipantSimpleSearch()
    <DataMember()> _
     Public Property RetParticipantSimpleSearchDeletedList() As RetParticipantSimpleSearch()
    <DataMember()> _
    Public Property Disconnected() As Boolean
    <DataMember()> _
    Public Property ServiceMessages() As String()
    <DataMember()> _
    Public Property SessionID() As Guid
End Class
