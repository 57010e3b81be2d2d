Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' Represents an participant dual search
''' </summary>

<DataContractAttribute()> _
Public Class DualParticipantSearch
    Inherits WICBusinessObject

    ''' <summary>
    ''' Ordinal ordering puts FFFamilyID and FFMemberID before FamilyID, because 'F' sorts
    ''' before 'a'. This field list follows that wire order.
    ''' </summary>
    Private BirthDtField As Nullable(Of Date)
    ''' <summary>
    ''' EndorserName is free text that exists only on this result type. Neither search row above
    ''' carries it.
    ''' </summary>
    Private EndorserNameField As String
    ''' <summary>
    ''' This row carries two kinds of identifier: nullable Integer IDs here and Guid IDs below.
    ''' Nothing in this class derives one kind from the other, so both must be filled by whoever
    ''' builds the row.
    ''' </summary>
    Private FFFamilyIDField As Nullable(Of Integer)
    Private FFMemberIDField As Nullable(Of Integer)
    ''' <summary>
    ''' The Guid IDs are not nullable. Every serialized row carries a value for them even when
    ''' none was assigned, so their presence alone does not prove a real family or member.
    ''' </summary>
    Private FamilyIDField As Guid
    Private FamilyMemberIDField As Guid
    Private FirstNameField As String
    Private LastNameField As String
    Private LastNameSuffixField As String
    Private MiddleNameField As String
    ''' <summary>
    ''' The type and status codes are raw strings with no validation in this class.
    ''' </summary>
    Private ParticipantTypeCdField As String
    Private WICStatusCdField As String

    ''' <summary>
    ''' Gets or sets the BirthDt value.
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property BirthDt() As Nullable(Of Date)
        Get
            Return Me.BirthDtField
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.BirthDtField = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the EndorserName value.
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property EndorserName() As String
        Get
            Return Me.EndorserNameField
        End Get
        Set(ByVal value As String)
            Me.EndorserNameField = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the FFFamilyID value.
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property FFFamilyID() As Nullable(Of Integer)
        Get
            Return Me.FFFamilyIDField
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.FFFamilyIDField = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the FFMemberID value.
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property FFMemberID() As Nullable(Of Integer)
        Get
            Return Me.FFMemberIDField
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.FFMemberIDField = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the FamilyID value.
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property FamilyID() As Guid
        Get
            Return Me.FamilyIDField
        End Get
        Set(ByVal value As Guid)
            Me.FamilyIDField = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the FamilyMemberID value.
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property FamilyMemberID() As Guid
        Get
            Return Me.FamilyMemberIDField
        End Get
        Set(ByVal value As Guid)
            Me.FamilyMemberIDField = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the FirstName value.
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property FirstName() As String
        Get
            Return Me.FirstNameField
        End Get
        Set(ByVal value As String)
            Me.FirstNameField = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the LastName value.
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property LastName() As String
        Get
            Return Me.LastNameField
        End Get
        Set(ByVal value As String)
            Me.LastNameField = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the LastNameSuffix value.
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property LastNameSuffix() As String
        Get
            Return Me.LastNameSuffixField
        End Get
        Set(ByVal value As String)
            Me.LastNameSuffixField = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the MiddleName value.
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property MiddleName() As String
        Get
            Return Me.MiddleNameField
        End Get
        Set(ByVal value As String)
            Me.MiddleNameField = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the ParticipantTypeCd value.
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property ParticipantTypeCd() As String
        Get
            Return Me.ParticipantTypeCdField
        End Get
        Set(ByVal value As String)
            Me.ParticipantTypeCdField = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the WICStatusCd value.
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property WICStatusCd() As String
        Get
            Return Me.WICStatusCdField
        End Get
        Set(ByVal value As String)
            Me.WICStatusCdField = value
        End Set
    End Property
End Class
