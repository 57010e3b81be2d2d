' Carries one record as a DataContract that pairs a Guid with a code string and a RecordedDt, with
' insert stamps but no modify fields.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects
''' </summary>
<DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class ParticipantType
    Inherits WICBusinessObject

    <DataMember()> _
    Public Property ID As Guid

    <DataMember()> _
    Public Property InsertDt As Date

    <DataMember()> _
    Public Property InsertStfpID As Guid

    <DataMember()> _
    Public Property Part_ID As Guid

    ''' <summary>
    ''' DataContract member names are case-sensitive, so this element is named ParticipantTypeCD
    ''' exactly as cased here.
    ''' </summary>
    <DataMember()> _
    Public Property ParticipantTypeCD As String

    <DataMember()> _
    Public Property RecordedDt As DateTimeOffset

End Class
