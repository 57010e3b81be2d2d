' Defines the data contracts shared with the clinic services: a base business object carrying two
' change-tracking flags, and an error payload describing a service failure. Both are plain
' property bags that DataContractSerializer reads and writes, and neither holds logic of its own.
' The base contract lists the clinic business types that may stand in for it, so the serializer
' can resolve them from a message where only the base type is declared. Both keep unrecognised
' incoming members in ExtensionData so a round trip does not drop them.
Imports TALMEBEX.Services.ClinicServices.BusinessObjects
Imports System.Runtime.Serialization

Namespace Global.TALMEBEX.Services.Base.BusinessObjects

    ''' <summary>
    ''' This is the base contract for clinic data objects. The DataContract name and namespace fix
    ''' the element name and XML namespace used in messages, so they must keep matching the service
    ''' side even if the class is renamed. Each KnownType entry lets the serializer accept that type
    ''' where a WICBusinessObject is declared; a type sent that way but absent from this list makes
    ''' deserialization fail with a SerializationException. DebuggerStepThrough makes the debugger
    ''' step over these accessors instead of into them.
    ''' </summary>
    <DebuggerStepThrough()> _
    <System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> _
    <DataContract(Name:="WICBusinessObject", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.Appointment))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.AppointmentParticipant))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.BenefitFamily))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.AppointmentHistoryReadOnly))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.CustomerService))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.FamilyAddress))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.FamilyCarePlan))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.FamilyClinic))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.FamilyMember))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.FMAlias))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.Participant))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.AdjunctEligibility))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.Anthro))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.Application))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.Certification))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.CertificationTermination))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ParticipantStatus))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.BloodWork))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.Breastfeeding))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.Comment))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.CompletedNtrEd))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ParticipantCounselingPoint))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ParticipantPamphlet))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.FCPNutritionEducation))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.FI))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.FIPeerGroupPrice))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.MFIGrouping))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.FMCheckBook))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.FMCheckBookDetail))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.InterviewChild))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ChildInterviewRisk))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.InterviewInfant))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.InfantInterviewRisk))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.InterviewPPBF))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.PPBFInterviewRisk))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.InterviewPregnant))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.PregnantInterviewRisk))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ParticipantBenefitRestriction))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ParticipantCarePlan))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ParticipantEBTIssuance))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ParticipantEBTIssueFood))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ParticipantHearing))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ParticipantIdentity))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ParticipantProgram))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ParticipantIncFamily))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ParticipantRX))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.MedicalDocumentation))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ParticipantRxProdContainer))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ParticipantRace))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ParticipantReferral))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ParticipantRetrieval))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ParticipantSanction))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ParticipantScannedDocument))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ParticipantSurvey))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ParticipantResponse))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ParticipantType))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ParticipantViolation))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ParticipantWaitlist))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.Pregnancy))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.BFPCContact))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.BFPCDocumentation))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.BreastPump))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.BFSupply))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.InfantBorn))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ReturnedFormula))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.RiskHeader))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.RiskDet))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.SerializedInventoryItemHistory))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ProxyEndorserApproval))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.FamilyReferral))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.IncomeFamily))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.EBTCard))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ARFD4))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ARFE2))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.EBTAdjustmentTransaction))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.EBTAdjustmentFood))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.EBTCardTransaction))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.EBTIssuance))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.EBTIssuedFood))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.EBTUniqueIssuance))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.EBTRemoteIssuance))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.EBTRemoteIssuedFood))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.EBTUndistributedFood))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.EUIssuanceRemoved))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.IncomeDeterm))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.IncomeDetermDetail))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.MotorVoter))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.Residency))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ScannedDocument))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.SignatureImage))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.CertificationSnapshot))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.FIFoodItem))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.SFIFoodItem))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.StateFI))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.SFIContents))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.StateRx))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.SRxContents))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ClinicRosterFamily))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ClinicRosterMember))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.StatewideList))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.ProductContainer))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.BenefitsAvailable))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.WaitingListUpdateParticipant))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.BFPCAssignment))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.FamilySearchResult))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.RetParticipantSimpleSearch))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.RetParticipantAdvSearch))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.DualParticipantSearch))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.BFPCCaseloadSearch))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.BFPCAssigmentSearch))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.WaitingListSearch))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.InvestigatorFamilySearch))> _
    <KnownType(GetType(TALMEBEX.Services.ClinicServices.BusinessObjects.LightFamilyMember))> _
    Public Class WICBusinessObject
        Implements IExtensibleDataObject

        ''' <summary>
        ''' Holds elements received that this contract does not define. The serializer fills it on
        ''' read and writes it back on write, so data from a newer contract survives a pass through
        ''' this side. It is not itself a DataMember.
        ''' </summary>
        Private extensionDataField As ExtensionDataObject

        ''' <summary>
        ''' This is the backing value for isChanged. It is False until set, and it stays False after
        ''' deserializing a message that omits the element, because the member is not marked
        ''' IsRequired.
        ''' </summary>
        Private isChangedField As Boolean

        ''' <summary>
        ''' This is the backing value for isNew, and it likewise stays False when the element is
        ''' absent from the message.
        ''' </summary>
        Private isNewField As Boolean

        ''' <summary>
        ''' Setting this to Nothing discards any preserved unknown members, so they are not written
        ''' out again on the next serialization.
        ''' </summary>
        Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' Serialized under the element name isChanged, taken from the property name because no
        ''' Name is given; renaming the property changes the wire name and the other side will no
        ''' longer fill it. Because no Order is set, members are written alphabetically, so
        ''' isChanged comes before isNew.
        ''' </summary>
        <DataMember()> _
        Public Property isChanged() As Boolean
            Get
                Return Me.isChangedField
            End Get
            Set(ByVal value As Boolean)
                Me.isChangedField = value
            End Set
        End Property

        ''' <summary>
        ''' Stored and serialized the same way as isChanged. The two flags are independent, so an
        ''' object can carry True for both at once; this class places no rule on the combination.
        ''' </summary>
        <DataMember()> _
        Public Property isNew() As Boolean
            Get
                Return Me.isNewField
            End Get
            Set(ByVal value As Boolean)
                Me.isNewField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' This is a serializable description of a service error. It does not inherit from Exception,
    ''' so it cannot be thrown or caught as one; it only carries the error's details as data. Its
    ''' contract name and namespace must match the service side for the payload to deserialize.
    ''' </summary>
    <DebuggerStepThrough()> _
    <System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> _
    <DataContract(Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Public Class TALMEBEXServiceException
        Implements IExtensibleDataObject

        ''' <summary>
        ''' Preserves members of the error contract that this class does not define, just as in
        ''' WICBusinessObject.
        ''' </summary>
        Private extensionDataField As ExtensionDataObject

        ''' <summary>
        ''' This is the backing value for ErrorId. It reads 0 when the element is absent, so a sent
        ''' 0 cannot be told apart from a missing value.
        ''' </summary>
        Private ErrorIdField As Integer

        ''' <summary>
        ''' Stays Nothing unless an array was received or assigned, so readers must check for
        ''' Nothing before looping over it.
        ''' </summary>
        Private ExceptionsField() As String

        ''' <summary>
        ''' Message, Source and StackTrace are plain strings, and each is Nothing when its element
        ''' was not present in the message.
        ''' </summary>
        Private MessageField As String

        Private SourceField As String

        Private StackTraceField As String

        Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' None of these members sets Order, so they are written in alphabetical order of their
        ''' names: ErrorId, Exceptions, Message, Source, StackTrace. A renamed or added member moves
        ''' to its alphabetical position, which changes the element sequence the other side reads.
        ''' </summary>
        <DataMember()> _
        Public Property ErrorId() As Integer
            Get
                Return Me.ErrorIdField
            End Get
            Set(ByVal value As Integer)
                Me.ErrorIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Returns the stored array itself rather than a copy, so changes made through the returned
        ''' array change this object too.
        ''' </summary>
        <DataMember()> _
        Public Property Exceptions() As String()
            Get
                Return Me.ExceptionsField
            End Get
            Set(ByVal value As String())
                Me.ExceptionsField = value
            End Set
        End Property

        <DataMember()> _
        Public Property Message() As String
            Get
                Return Me.MessageField
            End Get
            Set(ByVal value As String)
                Me.MessageField = value
            End Set
        End Property

        <DataMember()> _
        Public Property Source() As String
            Get
                Return Me.SourceField
            End Get
            Set(ByVal value As String)
                Me.SourceField = value
            End Set
        End Property

        ''' <summary>
        ''' This is an ordinary data member unrelated to Exception.StackTrace; it holds whatever
        ''' text the sender placed in it, or Nothing.
        ''' </summary>
        <DataMember()> _
        Public Property StackTrace() As String
            Get
                Return Me.StackTraceField
            End Get
            Set(ByVal value As String)
                Me.StackTraceField = value
            End Set
        End Property
    End Class

End Namespace
