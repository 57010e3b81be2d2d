' Carries one response record as a DataContract, the element type of ParticipantSurvey's two
' response arrays, holding three Guid values and an insert stamp. Unlike most sibling types here,
' it has no modify fields.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects
''' </summary>
<DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class ParticipantResponse
    Inherits WICBusinessObject

    <DataMember()> _
    Public Property Ans_ID As Guid

    <DataMember()> _
    Public Property ID As Guid

    <DataMember()> _
    Public Property InsertDt As Date

    <DataMember()> _
    Public Property InsertStfpID As Guid

    <DataMember()> _
    Public Property PSur_ID As Guid

End Class
