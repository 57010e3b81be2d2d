Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' Represents an participant simple search
''' </summary>

<DataContractAttribute()> _
Public Class RetParticipantSimpleSearch
    Inherits WICBusinessObject

    ''' <summary>
    ''' Each DataMember attribute sits on the property, not on this field. The private field
    ''' names can change freely, but the property names are the wire names, so renaming a
    ''' property breaks any client bound to the old name.
    ''' </summary>
    Private BirthDtField As Nullable(Of Date)
    ''' <summary>
    ''' This Nullable Boolean has three states. Readers must treat Nothing apart from False, and
    ''' reading .Value while it is Nothing throws InvalidOperationException.
    ''' </summary>
    Private DoNotCallInField As Nullable(Of Boolean)
    ''' <summary>
    ''' This is a Short, so it only holds -32,768 to 32,767. An agency value outside that range
    ''' from the service cannot be read into this member.
    ''' </summary>
    Private FFAgencyIDField As Nullable(Of Short)
    ''' <summary>
    ''' The family, member and clinic IDs are nullable. A row may arrive without them, so check
    ''' HasValue before using one as a key.
    ''' </summary>
    Private FFClinicIDField As Nullable(Of Integer)
    Private FFFamilyIDField As Nullable(Of Integer)
    Private FFMemberIDField As Nullable(Of Integer)
    Private FirstNameField As String
    ''' <summary>
    ''' The area code and the number are separate strings. Any display or match has to join
    ''' them, and a row may carry one without the other.
    ''' </summary>
    Private HomePhoneAreaCdField As String
    Private HomePhoneNrField As String
    Private LastNameField As String
    Private LastNameSuffixField As String
    Private MiddleNameField As String
    Private ParentGuardian2InField As Nullable(Of Boolean)
    ''' <summary>
    ''' This code is kept as raw text. Nothing here checks or narrows it to a fixed set of
    ''' values.
    ''' </summary>
    Private ParticipantTypeCdField As String
    Private WICStatusCdField As String
    ''' <summary>
    ''' The ZIP code is a String, so leading zeros survive. "02134" stored as an Integer would
    ''' become 2134.
    ''' </summary>
    Private ZipCodeField As String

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
    ''' Gets or sets the DoNotCallIn value.
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property DoNotCallIn() As Nullable(Of Boolean)
        Get
            Return Me.DoNotCallInField
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            Me.DoNotCallInField = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the FFAgencyID value.
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property FFAgencyID() As Nullable(Of Short)
        Get
            Return Me.FFAgencyIDField
        End Get
        Set(ByVal value As Nullable(Of Short))
            Me.FFAgencyIDField = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the FFClinicID value.
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property FFClinicID() As Nullable(Of Integer)
        Get
            Return Me.FFClinicIDField
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.FFClinicIDField = value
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
    ''' Gets or sets the HomePhoneAreaCd value.
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property HomePhoneAreaCd() As String
        Get
            Return Me.HomePhoneAreaCdField
        End Get
        Set(ByVal value As String)
            Me.HomePhoneAreaCdField = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the HomePhoneNr value.
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property HomePhoneNr() As String
        Get
            Return Me.HomePhoneNrField
        End Get
        Set(ByVal value As String)
            Me.HomePhoneNrField = value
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
    ''' Gets or sets the ParentGuardian2In value.
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property ParentGuardian2In() As Nullable(Of Boolean)
        Get
            Return Me.ParentGuardian2InField
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            Me.ParentGuardian2InField = value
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

    ''' <summary>
    ''' Gets or sets the ZipCode value.
    ''' </summary>
    <DataMemberAttribute()> _
    Public Property ZipCode() As String
        Get
            Return Me.ZipCodeField
        End Get
        Set(ByVal value As String)
            Me.ZipCodeField = value
        End Set
    End Property

End Class
