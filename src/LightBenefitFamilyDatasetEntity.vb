Imports System.Runtime.Serialization
''' <summary>
''' The light form of a benefit family: the family rows and one LightFamilyMember per member.
''' </summary>
<DebuggerStepThrough()> <System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> <DataContract(Name:="LightBenefitFamilyDatasetEntity", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>
Public Class LightBenefitFamilyDatasetEntity
    Implements IExtensibleDataObject

    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData

    <DataMember()> _
    Public Property BenefitFamilyList() As BenefitFamily()

    <DataMember()> _
    Public Property LightFamilyMemberList() As LightFamilyMember()

    <DataMember()> _
    Public Property ServiceMessages() As String()
    <DataMember()> _
    Public Property SessionID() As Guid
End Class
