' Carries one appointment history row across a data-contract service boundary as a flat set of
' properties, each a plain get/set over its own private backing field with no validation,
' conversion or cross-field logic. The DataContract attribute fixes the wire name and namespace
' apart from the class name, and every property is marked DataMember without a Name, so each
' property's own name becomes its element name in the message. With no Order given,
' DataContractSerializer writes the inherited base-class members first and then these members in
' alphabetical order. The accessors share no state beyond their own fields, so properties can be
' set in any order, and DebuggerStepThrough makes the debugger step over them.
<System.Runtime.Serialization.DataContractAttribute(Name:="AppointmentHistoryReadOnly", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects"), _
 System.Diagnostics.DebuggerStepThrough, _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")> _
Partial Public Class AppointmentHistoryReadOnly
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

    ''' <summary>
    ''' Each backing field is reached only through its matching property, and the serializer reads
    ''' and writes the DataMember properties rather than these fields, so any logic added to a
    ''' setter also runs during deserialization.
    ''' </summary>
    Private AppointmentParticipantAppointmentTypeCdField As String

    Private AppointmentStatusCdField As String

    Private AppointmentTypeCdField As String

    ''' <summary>
    ''' AutoDialFileDtField is the only Nullable field in this class, so an appointment with no
    ''' auto-dial file date can carry Nothing here, while the other value-type fields fall back to
    ''' their type's default when unset.
    ''' </summary>
    Private AutoDialFileDtField As System.Nullable(Of System.DateTimeOffset)

    Private AutoDialPhoneNrField As String

    Private AutoDialResponseField As String

    Private AutoDialResultField As String

    ''' <summary>
    ''' DataMember leaves IsRequired at False, so when this element is missing from an incoming
    ''' message, no error is raised and the field keeps the Guid default value.
    ''' </summary>
    Private BFam_IDField As System.Guid

    Private Cln_IDField As System.Guid

    Private DisplayTextField As String

    ''' <summary>
    ''' This is an Integer rather than a Nullable, so an unset value is still written to the message
    ''' as 0 instead of being left out.
    ''' </summary>
    Private FFMemberIDField As Integer

    Private FirstNameField As String

    Private IDField As System.Guid

    Private LastNameField As String

    Private LastNameSuffixField As String

    Private MiddleNameField As String

    ''' <summary>
    ''' ModifyDtField is a plain Date with no UTC offset, unlike StartTimeField and
    ''' AutoDialFileDtField, so comparing it with them needs a decision about how its Kind is read.
    ''' </summary>
    Private ModifyDtField As Date

    Private ModifyStfpIDField As System.Guid

    Private Part_IDField As System.Guid

    Private ParticipantTypeCdField As String

    Private RescheduledReasonField As String

    Private StartTimeField As System.DateTimeOffset

    Private WICAppointmentTypeCdField As String

    ''' <summary>
    ''' Renaming this property or any other DataMember property changes its serialized element name.
    ''' Clients that expect the old name then stop receiving the value, because no DataMember Name
    ''' keeps the wire name fixed.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property AppointmentParticipantAppointmentTypeCd() As String
        Get
            Return Me.AppointmentParticipantAppointmentTypeCdField
        End Get
        Set
            Me.AppointmentParticipantAppointmentTypeCdField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property AppointmentStatusCd() As String
        Get
            Return Me.AppointmentStatusCdField
        End Get
        Set
            Me.AppointmentStatusCdField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property AppointmentTypeCd() As String
        Get
            Return Me.AppointmentTypeCdField
        End Get
        Set
            Me.AppointmentTypeCdField = value
        End Set
    End Property

    ''' <summary>
    ''' This property holds Nothing when no file date exists. Callers must test HasValue before
    ''' reading Value, because Value throws InvalidOperationException on an empty Nullable.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property AutoDialFileDt() As System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me.AutoDialFileDtField
        End Get
        Set
            Me.AutoDialFileDtField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property AutoDialPhoneNr() As String
        Get
            Return Me.AutoDialPhoneNrField
        End Get
        Set
            Me.AutoDialPhoneNrField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property AutoDialResponse() As String
        Get
            Return Me.AutoDialResponseField
        End Get
        Set
            Me.AutoDialResponseField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property AutoDialResult() As String
        Get
            Return Me.AutoDialResultField
        End Get
        Set
            Me.AutoDialResultField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property BFam_ID() As System.Guid
        Get
            Return Me.BFam_IDField
        End Get
        Set
            Me.BFam_IDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Cln_ID() As System.Guid
        Get
            Return Me.Cln_IDField
        End Get
        Set
            Me.Cln_IDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property DisplayText() As String
        Get
            Return Me.DisplayTextField
        End Get
        Set
            Me.DisplayTextField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FFMemberID() As Integer
        Get
            Return Me.FFMemberIDField
        End Get
        Set
            Me.FFMemberIDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FirstName() As String
        Get
            Return Me.FirstNameField
        End Get
        Set
            Me.FirstNameField = value
        End Set
    End Property

    ''' <summary>
    ''' The ID and the other Guid keys are assigned as given, and the setter does not check for
    ''' uniqueness or any particular value.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ID() As System.Guid
        Get
            Return Me.IDField
        End Get
        Set
            Me.IDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property LastName() As String
        Get
            Return Me.LastNameField
        End Get
        Set
            Me.LastNameField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property LastNameSuffix() As String
        Get
            Return Me.LastNameSuffixField
        End Get
        Set
            Me.LastNameSuffixField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property MiddleName() As String
        Get
            Return Me.MiddleNameField
        End Get
        Set
            Me.MiddleNameField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ModifyDt() As Date
        Get
            Return Me.ModifyDtField
        End Get
        Set
            Me.ModifyDtField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ModifyStfpID() As System.Guid
        Get
            Return Me.ModifyStfpIDField
        End Get
        Set
            Me.ModifyStfpIDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Part_ID() As System.Guid
        Get
            Return Me.Part_IDField
        End Get
        Set
            Me.Part_IDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ParticipantTypeCd() As String
        Get
            Return Me.ParticipantTypeCdField
        End Get
        Set
            Me.ParticipantTypeCdField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property RescheduledReason() As String
        Get
            Return Me.RescheduledReasonField
        End Get
        Set
            Me.RescheduledReasonField = value
        End Set
    End Property

    ''' <summary>
    ''' StartTime is a non-nullable DateTimeOffset, so every instance carries a start time. If it is
    ''' never assigned, it serializes as DateTimeOffset.MinValue with a zero offset.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property StartTime() As System.DateTimeOffset
        Get
            Return Me.StartTimeField
        End Get
        Set
            Me.StartTimeField = value
        End Set
    End Property

    ''' <summary>
    ''' None of the code-string setters in this class check the value against a fixed list, so any
    ''' string, including Nothing, is stored and serialized unchanged.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property WICAppointmentTypeCd() As String
        Get
            Return Me.WICAppointmentTypeCdField
        End Get
        Set
            Me.WICAppointmentTypeCdField = value
        End Set
    End Property
End Class
