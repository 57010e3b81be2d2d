' Carries one waitlist record as a DataContract holding an EffectiveDt, a priority byte, and
' insert and modify stamps.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects
''' </summary>
<DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class ParticipantWaitlist
    Inherits WICBusinessObject

    <DataMember()> _
    Public Property EffectiveDt As DateTimeOffset

    ''' <summary>
    ''' As a Byte, this holds only 0 to 255, and with VB's default overflow checks, assigning a
    ''' wider integer such as 256 throws OverflowException.
    ''' </summary>
    <DataMember()> _
    Public Property ExpectedPriorityNr As Byte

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

End Class
