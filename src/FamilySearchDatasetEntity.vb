' Carries family search results, deleted results, a flag, service messages and a session
' identifier as a data contract; DebuggerStepThrough makes the debugger step over its members.
Imports System.Runtime.Serialization
<DebuggerStepThrough()> <System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> <DataContract(Name:="FamilySearchDatasetEntity", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>
Public Class FamilySearchDatasetEntity
    Implements IExtensibleDataObject

    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData

    ''' <summary>
    ''' The element name is taken from the property name, so renaming this property breaks binding
    ''' with the peer.
    ''' </summary>
    <DataMember()> _
     Public Property FamilySearchResultList() As FamilySearchResult()
    <DataMember()> _
     Public Property FamilySearchResultDeletedList() As FamilySearchResult()
    <DataMember()> _
    Public Property Disconnected() As Boolean
    <DataMember()> _
    Public Property ServiceMessages() As String()
    <DataMember()> _
    Public Property SessionID() As Guid


End Class
