' Carries benefit rows, deleted rows, a disconnected flag and a session identifier as a data
' contract, with no total count or message array, unlike its sibling entities.
Imports System.Runtime.Serialization

<DebuggerStepThrough()> <System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> <DataContract(Name:="BenefitsAvailableDataSetEntity", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>
Public Class BenefitsAvailableDataSetEntity
    Implements IExtensibleDataObject

    ''' <summary>
    ''' The serializer keeps unknown incoming elements here so they survive a read and resend.
    ''' </summary>
    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData
    <DataMember()> _
    Public Property BenefitsAvailableList() As BenefitsAvailable()
    <DataMember()> _
     Public Property BenefitsAvailableDeletedList() As BenefitsAvailable()
    <DataMember()> _
    Public Property Disconnected() As Boolean
    <DataMember()> _
    Public Property SessionID() As Guid

End Class
