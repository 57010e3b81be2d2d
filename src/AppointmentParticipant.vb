Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' A participant booked on an Appointment, carried in Appointment.AppointmentParticipantList.
''' </summary>
<Global.System.Diagnostics.DebuggerStepThrough(), _
 Global.System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="AppointmentParticipant", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class AppointmentParticipant
    Inherits WICBusinessObject

    ''' <summary>
    ''' The element name comes from the property name, so it must match the service's spelling.
    ''' </summary>
    <DataMember()> _
    Public Property AppointmentTypeCd() As String

    ''' <summary>
    ''' A missing Appt_ID or Part_ID element deserializes as Guid.Empty, not Nothing.
    ''' </summary>
    <DataMember()> _
    Public Property Appt_ID() As Global.System.Guid

    <DataMember()> _
    Public Property ID() As Global.System.Guid

    <DataMember()> _
    Public Property Part_ID() As Global.System.Guid

End Class
