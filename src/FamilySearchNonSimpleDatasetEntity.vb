' Carries family search results, deleted results, a flag, messages and a session identifier under
' its own contract name and namespace.
Imports System.Runtime.Serialization
<DebuggerStepThrough()> <System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> <DataContract(Name:="FamilySearchNonSimpleDatasetEntity", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>
Public Class FamilySearchNonSimpleDatasetEntity
    Implements IExtensibleDataObject

    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData

    ''' <summary>
    ''' This uses the same element type as FamilySearchDatasetEntity, but the contract names differ,
    ''' so the two classes are not interchangeable on the wire.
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
