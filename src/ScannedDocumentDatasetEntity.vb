' Carries scanned document rows, deleted rows, a flag, service messages and a session identifier
' as a data contract bound by the attribute's Name and Namespace.
Imports System.Runtime.Serialization
<DebuggerStepThrough()> <System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> <DataContract(Name:="ScannedDocumentDatasetEntity", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>
Public Class ScannedDocumentDatasetEntity
    Implements IExtensibleDataObject

    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData

    ''' <summary>
    ''' Missing elements leave this array as Nothing, because deserialization runs no constructor
    ''' that could set an empty array.
    ''' </summary>
    <DataMember()> _
    Public Property ScannedDocumentList() As ScannedDocument()


    <DataMember()> _
        Public Property ScannedDocumentDeletedList() As ScannedDocument()

    <DataMember()> _
    Public Property Disconnected() As Boolean
    <DataMember()> _
    Public Property ServiceMessages() As String()
    <DataMember()> _
    Public Property SessionID() As Guid
End Class
