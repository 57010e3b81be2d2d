' Defines a data-contract object for one food line item, carried by DataContractSerializer. Its
' category, subcategory, container, quantity and status values are plain auto-properties with no
' logic.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), DataContract(Name:="FIFoodItem", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> Public Class FIFoodItem
     Inherits WICBusinessObject

#Region "Properties"
    <DataMember()> Public Property CategoryName As String
    ''' <summary>
    ''' CategoryNr and FISeqNr are Bytes, so they hold only 0 to 255, while SubcategoryNr is Int16.
    ''' </summary>
    <DataMember()> Public Property CategoryNr As Byte
    <DataMember()> Public Property ContainerID As Guid
    <DataMember()> Public Property ContainerSizeCd As String
    <DataMember()> Public Property DirectShipCandidateIn As Boolean
    <DataMember()> Public Property FIDc As String
    <DataMember()> Public Property FISeqNr As Byte
    <DataMember()> Public Property FoodCategoryID As Guid
    <DataMember()> Public Property ItemQt As Decimal
    <DataMember()> Public Property SFI_ID As Guid
    ''' <summary>
    ''' SRX_ID is the only Nullable member, so it alone can arrive empty; the other Guids always
    ''' hold a value.
    ''' </summary>
    <DataMember()> Public Property SRX_ID As Nullable(Of Guid)
    <DataMember()> Public Property Status As String
    <DataMember()> Public Property SubCategoryName As String
    <DataMember()> Public Property SubcategoryNr As Int16
    <DataMember()> Public Property UOMCd As String

#End Region

End Class
