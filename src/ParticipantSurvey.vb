' Carries one survey record as a DataContract that nests its ParticipantResponse items in two
' arrays of that type. CollectedDt is nullable, so an omitted element deserializes to Nothing,
' while an omitted DeclinedIn arrives as False.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects
''' </summary>
<DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class ParticipantSurvey
    Inherits WICBusinessObject

    <DataMember()> _
    Public Property CollectedDt As DateTimeOffset?

    <DataMember()> _
    Public Property DeclinedIn As Boolean

    <DataMember()> _
    Public Property ID As Guid

    <DataMember()> _
    Public Property InsertDt As Date

    <DataMember()> _
    Public Property InsertStfpID As Guid

    <DataMember()> _
    Public Property Part_ID As Guid

    ''' <summary>
    ''' Either array is Nothing unless it has been set, so code that iterates them must check for
    ''' Nothing first.
    ''' </summary>
    <DataMember()> _
    Public Property ParticipantResponseDeletedList As ParticipantResponse()

    <DataMember()> _
    Public Property ParticipantResponseList As ParticipantResponse()

    <DataMember()> _
    Public Property Sur_ID As Guid

End Class
