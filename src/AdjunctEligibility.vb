' Carries one adjunct eligibility record across a service boundary as a serializable data
' contract. It has thirteen private fields, and each is backed by one public property that reads
' or writes the field with no check, conversion or side effect. The DataContract name and
' namespace fix the XML element name and namespace the serializer reads and writes. Each property
' is serialized under its own name, so renaming one changes what the other end of the wire sees.
Imports System.Runtime.Serialization

Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' No member sets Order, so the serializer writes these members alphabetically, which matches the
''' order the fields are declared in.
''' </summary>
<DataContract(Name:="AdjunctEligibility", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>
<Global.System.Diagnostics.DebuggerStepThroughAttribute()>
Public Class AdjunctEligibility
    Inherits WICBusinessObject

    Private FoodStampInField As Boolean

    ''' <summary>
    ''' Stays Guid.Empty until set. Nothing here assigns or checks it.
    ''' </summary>
    Private IDField As System.Guid

    Private IncD_IDField As System.Guid

    ''' <summary>
    ''' Stays DateTime.MinValue if never set, and that value is still serialized.
    ''' </summary>
    Private InsertDtField As Date

    Private InsertStfpIDField As System.Guid

    ''' <summary>
    ''' Nothing until set. No code here ties it to MedicalAssistanceIn, so the identifier and the
    ''' flag can disagree.
    ''' </summary>
    Private MedicalAssistanceIDField As String

    Private MedicalAssistanceInField As Boolean

    Private ModifyDtField As Date

    Private ModifyStfpIDField As System.Guid

    Private Part_IDField As System.Guid

    Private ProofOfAdjunctEligCdField As String

    ''' <summary>
    ''' Unlike the other flags this one is nullable, so "not answered" (Nothing) stays distinct from
    ''' False on the wire and after deserialization.
    ''' </summary>
    Private StateProgramInField As System.Nullable(Of Boolean)

    ''' <summary>
    ''' A plain Boolean cannot record "unknown": a missing element deserializes as False.
    ''' </summary>
    Private TANFInField As Boolean

    <DataMember()> _
    Public Property FoodStampIn() As Boolean
        Get
            Return Me.FoodStampInField
        End Get
        Set(value As Boolean)
            Me.FoodStampInField = value
        End Set
    End Property

    <DataMember()> _
    Public Property ID() As System.Guid
        Get
            Return Me.IDField
        End Get
        Set(value As System.Guid)
            Me.IDField = value
        End Set
    End Property

    <DataMember()> _
    Public Property IncD_ID() As System.Guid
        Get
            Return Me.IncD_IDField
        End Get
        Set(value As System.Guid)
            Me.IncD_IDField = value
        End Set
    End Property

    <DataMember()> _
    Public Property InsertDt() As Date
        Get
            Return Me.InsertDtField
        End Get
        Set(value As Date)
            Me.InsertDtField = value
        End Set
    End Property

    <DataMember()> _
    Public Property InsertStfpID() As System.Guid
        Get
            Return Me.InsertStfpIDField
        End Get
        Set(value As System.Guid)
            Me.InsertStfpIDField = value
        End Set
    End Property

    <DataMember()> _
    Public Property MedicalAssistanceID() As String
        Get
            Return Me.MedicalAssistanceIDField
        End Get
        Set(value As String)
            Me.MedicalAssistanceIDField = value
        End Set
    End Property

    <DataMember()> _
    Public Property MedicalAssistanceIn() As Boolean
        Get
            Return Me.MedicalAssistanceInField
        End Get
        Set(value As Boolean)
            Me.MedicalAssistanceInField = value
        End Set
    End Property

    <DataMember()> _
    Public Property ModifyDt() As Date
        Get
            Return Me.ModifyDtField
        End Get
        Set(value As Date)
            Me.ModifyDtField = value
        End Set
    End Property

    <DataMember()> _
    Public Property ModifyStfpID() As System.Guid
        Get
            Return Me.ModifyStfpIDField
        End Get
        Set(value As System.Guid)
            Me.ModifyStfpIDField = value
        End Set
    End Property

    <DataMember()> _
    Public Property Part_ID() As System.Guid
        Get
            Return Me.Part_IDField
        End Get
        Set(value As System.Guid)
            Me.Part_IDField = value
        End Set
    End Property

    <DataMember()> _
    Public Property ProofOfAdjunctEligCd() As String
        Get
            Return Me.ProofOfAdjunctEligCdField
        End Get
        Set(value As String)
            Me.ProofOfAdjunctEligCdField = value
        End Set
    End Property

    <DataMember()> _
    Public Property StateProgramIn() As System.Nullable(Of Boolean)
        Get
            Return Me.StateProgramInField
        End Get
        Set(value As System.Nullable(Of Boolean))
            Me.StateProgramInField = value
        End Set
    End Property

    <DataMember()> _
    Public Property TANFIn() As Boolean
        Get
            Return Me.TANFInField
        End Get
        Set(value As Boolean)
            Me.TANFInField = value
        End Set
    End Property
End Class
