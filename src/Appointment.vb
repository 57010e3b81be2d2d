Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' One appointment of a benefit family, carried in BenefitFamilyDatasetEntity.AppointmentList.
''' The fixed contract Name and Namespace must match the service's.
''' </summary>
<Global.System.Diagnostics.DebuggerStepThrough(), _
 Global.System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="Appointment", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class Appointment
    Inherits WICBusinessObject

    ''' <summary>
    ''' No DataMember here sets a Name, so each property name is its element name on the wire, and
    ''' renaming a property breaks the contract.
    ''' </summary>
    <DataMember()> _
    Public Property AppointmentParticipantDeletedList() As AppointmentParticipant()

    <DataMember()> _
    Public Property AppointmentParticipantList() As AppointmentParticipant()

    <DataMember()> _
    Public Property AppointmentStatusCd() As String

    <DataMember()> _
    Public Property AppointmentTypeCd() As String

    ''' <summary>
    ''' Guid members are not nullable. An element missing from the message leaves Guid.Empty.
    ''' </summary>
    <DataMember()> _
    Public Property BFam_ID() As Global.System.Guid

    <DataMember()> _
    Public Property Cln_ID() As Global.System.Guid

    <DataMember()> _
    Public Property ID() As Global.System.Guid

    <DataMember()> _
    Public Property ModifyStfpID() As Global.System.Guid

    ''' <summary>
    ''' DateTimeOffset keeps the offset the service sent, so StartTime.Date is the date in that
    ''' offset.
    ''' </summary>
    <DataMember()> _
    Public Property StartTime() As Global.System.DateTimeOffset

End Class
