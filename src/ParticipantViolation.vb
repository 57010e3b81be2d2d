' Carries one violation record as a DataContract with a free-text Details string, a type code and
' a ViolationDt, plus insert and modify stamps. ViolationDt is a non-nullable DateTimeOffset, so
' an absent element arrives as DateTimeOffset.MinValue rather than Nothing.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects
''' </summary>
<DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class ParticipantViolation
    Inherits WICBusinessObject

    <DataMember()> _
    Public Property Details As String

    <DataMember()> _
    Public Property ID As Guid

    <DataMember()> _
    Public Property InsertDt As Date

    <DataMember()> _
    Public Property InsertStfpID As Guid

    <DataMember()> _
    Public Property ModifyDt As Date

    <DataMember()> _
    Public Property ModifyStfpID As Guid

    <DataMember()> _
    Public Property Part_ID As Guid
    ''' <summary>
    ''' System.Guid? is the same Nullable(Of Guid) type that BreastPump uses, so both serialize
    ''' alike.
    ''' </summary>
    <DataMember()> _
    Public Property SI_ID As System.Guid?

    <DataMember()> _
    Public Property ViolationDt As DateTimeOffset

    <DataMember()> _
    Public Property ViolationTypeCd As String

End Class
