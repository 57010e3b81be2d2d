' Carries one referral record as a flat data contract whose getters and setters store values
' unchanged, with nullable Org_ID and SI_ID and a required Part_ID.
Imports System.Runtime.Serialization

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects", Name:="ParticipantReferral")> _
Public Class ParticipantReferral
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

    ''' <summary>
    ''' FollowupCd and TypeCd are free strings; this class checks no code list, casing or length.
    ''' </summary>
    Private FollowupCdField As String

    Private IDField As System.Guid

    Private InsertDtField As Date

    Private InsertStfpIDField As System.Guid

    ''' <summary>
    ''' ModifyDt and ModifyStfpID are non-nullable, so a never-modified referral still sends default
    ''' values for them rather than nil.
    ''' </summary>
    Private ModifyDtField As Date

    Private ModifyStfpIDField As System.Guid

    ''' <summary>
    ''' Org_ID and SI_ID are nullable Guids, so either can be sent as nil. Part_ID, being
    ''' non-nullable, always carries a Guid.
    ''' </summary>
    Private Org_IDField As System.Nullable(Of System.Guid)

    Private Part_IDField As System.Guid

    ''' <summary>
    ''' RecordedDt is a DateTimeOffset, so it keeps its original offset on the wire. InsertDt is a
    ''' Date and carries no offset.
    ''' </summary>
    Private RecordedDtField As DateTimeOffset

    Private SI_IDField As System.Nullable(Of System.Guid)

    Private TypeCdField As String

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FollowupCd() As String
        Get
            Return Me.FollowupCdField
        End Get
        Set(value As String)
            Me.FollowupCdField = value
        End Set
    End Property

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
    Public Property ModifyDt() As Date
        Get
            Return Me.ModifyDtField
        End Get
        Set(value As Date)
            Me.ModifyDtField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ModifyStfpID() As System.Guid
        Get
            Return Me.ModifyStfpIDField
        End Get
        Set(value As System.Guid)
            Me.ModifyStfpIDField = value
        End Set
    End Property

    ''' <summary>
    ''' Org_ID returns Nothing when unset. Callers must test HasValue before reading Value, or an
    ''' InvalidOperationException is thrown.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Org_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.Org_IDField
        End Get
        Set(value As System.Nullable(Of System.Guid))
            Me.Org_IDField = value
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
    Public Property RecordedDt() As DateTimeOffset
        Get
            Return Me.RecordedDtField
        End Get
        Set(value As DateTimeOffset)
            Me.RecordedDtField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property SI_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.SI_IDField
        End Get
        Set(value As System.Nullable(Of System.Guid))
            Me.SI_IDField = value
        End Set
    End Property

    ''' <summary>
    ''' TypeCd is the last member in ordinal order, after SI_ID, because "S" precedes "T".
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property TypeCd() As String
        Get
            Return Me.TypeCdField
        End Get
        Set(value As String)
            Me.TypeCdField = value
        End Set
    End Property
End Class
