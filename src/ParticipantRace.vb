' Carries one race code for a participant as a flat data contract with only insert audit fields
' and no modify fields.
Imports System.Runtime.Serialization

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects", Name:="ParticipantRace")> _
Public Class ParticipantRace
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

    ''' <summary>
    ''' All three Guid members here are non-nullable, so each serializes with a value even when
    ''' unset.
    ''' </summary>
    Private IDField As System.Guid

    Private InsertDtField As Date

    Private InsertStfpIDField As System.Guid

    Private Part_IDField As System.Guid

    ''' <summary>
    ''' RaceCd is an unconstrained string. Several ParticipantRace objects with the same Part_ID are
    ''' not prevented by this class.
    ''' </summary>
    Private RaceCdField As String

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ID() As System.Guid
        Get
            Return Me.IDField
        End Get
        Set(value As System.Guid)
            Me.IDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property InsertDt() As Date
        Get
            Return Me.InsertDtField
        End Get
        Set(value As Date)
            Me.InsertDtField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property InsertStfpID() As System.Guid
        Get
            Return Me.InsertStfpIDField
        End Get
        Set(value As System.Guid)
            Me.InsertStfpIDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Part_ID() As System.Guid
        Get
            Return Me.Part_IDField
        End Get
        Set(value As System.Guid)
            Me.Part_IDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property RaceCd() As String
        Get
            Return Me.RaceCdField
        End Get
        Set(value As String)
            Me.RaceCdField = value
        End Set
    End Property
End Class
