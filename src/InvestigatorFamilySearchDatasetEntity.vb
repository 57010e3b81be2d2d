' Carries investigator family search rows, deleted rows, a flag, service messages and a session
' identifier as a data contract whose Name and Namespace must match the peer's.
Imports System.Runtime.Serialization
<DebuggerStepThrough()> <System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> <DataContract(Name:="InvestigatorFamilySearchDatasetEntity", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>
Public Class InvestigatorFamilySearchDatasetEntity
    Implements IExtensibleDataObject

    ''' <summary>
    ''' Elements from a newer contract that this class lacks are held here and written back when the
    ''' object is serialized again.
    ''' </summary>
    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData

    <DataMember()> _
     Public Property InvestigatorFamilySearchList() As InvestigatorFamilySearch()
    <DataMember()> _
     Public Property InvestigatorFamilySearchDeletedList() As InvestigatorFamilySearch()
    <DataMember()> _
    Public Property Disconnected() As Boolean
    <DataMember()> _
    Public Property ServiceMessages() As String()
    <DataMember()> _
    Public Property SessionID() As Guid
End Class
