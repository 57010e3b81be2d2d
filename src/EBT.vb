' Defines serializable data contracts for EBT issuances, remote issuances, undistributed food,
' removed issuances and income determinations, each exchanged through DataContractSerializer under
' one shared XML namespace. The classes hold only auto-implemented properties and no logic, so any
' rule about their values lives in the code that fills or reads them. Header objects carry child
' records as arrays, with a separate array for children marked deleted, so one message can hold
' both current and removed rows. Any data members of WICBusinessObject are written before the ones
' declared here.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

''' <summary>
''' The contract Name and Namespace, not the .NET class name, identify this type on the wire, so
''' both must match the service's contract or the receiving side will not map the XML to this class.
''' DebuggerStepThrough makes the debugger step over these property accessors.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> _
<DataContract(Name:="EBTIssuance", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class EBTIssuance
    Inherits WICBusinessObject

#Region "Property"
    ''' <summary>
    ''' No member sets Order or Name, so each element is named after its property and written in
    ''' ordinal order of those names. The properties are already declared in that order, e.g.
    ''' EBTIssuedFoodDeletedList precedes EBTIssuedFoodList because D sorts before L. Renaming a
    ''' property renames its element.
    ''' </summary>
    <DataMember()> _
    Public Property EBTC_ID() As Guid

    <DataMember()> _
    Public Property EBTIssueTypeCd() As String

    ''' <summary>
    ''' Deleted children travel in their own array beside EBTIssuedFoodList. Nothing here stops the
    ''' same item from appearing in both, and either array may arrive as Nothing rather than empty
    ''' when the sender left it unset.
    ''' </summary>
    <DataMember()> _
    Public Property EBTIssuedFoodDeletedList() As EBTIssuedFood()

    <DataMember()> _
    Public Property EBTIssuedFoodList() As EBTIssuedFood()

    <DataMember()> _
    Public Property EBTMailedReasonCd() As String

    <DataMember()> _
    Public Property EBTUniqueIssuanceDeletedList() As EBTUniqueIssuance()

    <DataMember()> _
    Public Property EBTUniqueIssuanceList() As EBTUniqueIssuance()

    <DataMember()> _
    Public Property ID() As Guid

    <DataMember()> _
    Public Property InsertDt() As DateTime

    <DataMember()> _
    Public Property InsertStfpID() As Guid

    <DataMember()> _
    Public Property IssueDt() As DateTimeOffset

    <DataMember()> _
    Public Property OfflineLoadIn() As Boolean

    <DataMember()> _
    Public Property ProrationOverrideCd() As String

    <DataMember()> _
    Public Property ProrationReissueOverrideCd() As String

    ''' <summary>
    ''' Holds XML as plain text. The serializer escapes it as string content and does not parse or
    ''' validate it.
    ''' </summary>
    <DataMember()> _
    Public Property ReadCardContentsXML() As String

    ''' <summary>
    ''' Nullable, so SendDt can carry no value at all. IssueDt, a non-nullable structure, reads as
    ''' DateTimeOffset.MinValue when never set.
    ''' </summary>
    <DataMember()> _
    Public Property SendDt() As DateTimeOffset?

    <DataMember()> _
    Public Property SendFileNm() As String
#End Region

End Class

<System.Diagnostics.DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> _
<DataContract(Name:="EBTIssuedFood", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class EBTIssuedFood
    Inherits WICBusinessObject

#Region "Property"
    <DataMember()> _
    Public Property DirectShipIn() As Boolean

    <DataMember()> _
    Public Property EBTI_ID() As Guid

    ''' <summary>
    ''' FirstUseDt, FirstUseDtAsSaved and FirstUseDtDate are independent properties that nothing in
    ''' this class keeps consistent, so code that changes one must set the others itself. The same
    ''' holds for the three LastUseDt properties.
    ''' </summary>
    <DataMember()> _
    Public Property FirstUseDt() As DateTimeOffset

    <DataMember()> _
    Public Property FirstUseDtAsSaved() As DateTimeOffset

    <DataMember()> _
    Public Property FirstUseDtDate() As DateTime

    <DataMember()> _
    Public Property ID() As Guid

    <DataMember()> _
    Public Property InsertDt() As DateTime

    <DataMember()> _
    Public Property InsertStfpID() As Guid

    <DataMember()> _
    Public Property LastUseDt() As DateTimeOffset

    <DataMember()> _
    Public Property LastUseDtAsSaved() As DateTimeOffset

    <DataMember()> _
    Public Property LastUseDtDate() As DateTime

    ''' <summary>
    ''' PCon_ID is nullable here, while EBTUndistributedFood declares it non-nullable, so copying
    ''' between them needs a check for Nothing.
    ''' </summary>
    <DataMember()> _
    Public Property PCon_ID() As Guid?

    <DataMember()> _
    Public Property Quantity() As Decimal
#End Region

End Class

<System.Diagnostics.DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> _
<DataContract(Name:="EBTUniqueIssuance", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class EBTUniqueIssuance
    Inherits WICBusinessObject

#Region "Property"
    <DataMember()> _
    Public Property EBTI_ID() As Guid

    <DataMember()> _
    Public Property FirstUseDt() As DateTimeOffset

    <DataMember()> _
    Public Property ID() As Guid

    <DataMember()> _
    Public Property InsertDt() As DateTime

    <DataMember()> _
    Public Property InsertStfpID() As Guid

    ''' <summary>
    ''' Long covers the signed 64-bit range, up to 9,223,372,036,854,775,807, so narrowing this to
    ''' Integer would fail for any number above 2,147,483,647.
    ''' </summary>
    <DataMember()> _
    Public Property UniqueIssuanceNR() As Long
#End Region

End Class

''' <summary>
''' Shares several fields with EBTIssuance, such as EBTC_ID, IssueDt and the proration codes, but is
''' a separate contract with its own child type. The two cannot stand in for each other in a
''' message.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> _
<DataContract(Name:="EBTRemoteIssuance", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class EBTRemoteIssuance
    Inherits WICBusinessObject

#Region "Property"
    <DataMember()> _
    Public Property AvailFileNm() As String

    ''' <summary>
    ''' CancelDt and SentAvailableDt are nullable and set independently of StatusCd. The class does
    ''' not tie the code value to which dates are present.
    ''' </summary>
    <DataMember()> _
    Public Property CancelDt() As DateTimeOffset?

    <DataMember()> _
    Public Property EBTC_ID() As Guid

    <DataMember()> _
    Public Property EBTIssueTypeCd() As String

    <DataMember()> _
    Public Property EBTRemoteIssuedFoodDeletedList() As EBTRemoteIssuedFood()

    <DataMember()> _
    Public Property EBTRemoteIssuedFoodList() As EBTRemoteIssuedFood()

    <DataMember()> _
    Public Property ID() As Guid

    <DataMember()> _
    Public Property InsertDt() As DateTime

    <DataMember()> _
    Public Property InsertStfpID() As Guid

    <DataMember()> _
    Public Property IssueDt() As DateTimeOffset

    <DataMember()> _
    Public Property LoadFileNm() As String

    <DataMember()> _
    Public Property ProrationOverrideCd() As String

    <DataMember()> _
    Public Property ProrationReissueOverrideCd() As String

    ''' <summary>
    ''' RemoteRefNr is a non-nullable Integer, so an unset value reads as 0.
    ''' </summary>
    <DataMember()> _
    Public Property RemoteRefNr() As Integer

    <DataMember()> _
    Public Property SentAvailableDt() As DateTimeOffset?

    <DataMember()> _
    Public Property StatusCd() As String

    <DataMember()> _
    Public Property Vend_ID() As Guid?
#End Region

End Class

<System.Diagnostics.DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> _
<DataContract(Name:="EBTRemoteIssuedFood", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class EBTRemoteIssuedFood
    Inherits WICBusinessObject

#Region "Property"
    <DataMember()> _
    Public Property DirectShipIn() As Boolean

    <DataMember()> _
    Public Property EBTRI_ID() As Guid

    <DataMember()> _
    Public Property FirstUseDt() As DateTimeOffset

    <DataMember()> _
    Public Property ID() As Guid

    <DataMember()> _
    Public Property InsertDt() As DateTime

    <DataMember()> _
    Public Property InsertStfpID() As Guid

    <DataMember()> _
    Public Property LastUseDt() As DateTimeOffset

    <DataMember()> _
    Public Property PCon_ID() As Guid?

    <DataMember()> _
    Public Property Quantity() As Decimal

    ''' <summary>
    ''' RecordTypeCd is a free string, and the contract places no limit on its values or length.
    ''' </summary>
    <DataMember()> _
    Public Property RecordTypeCd() As String
#End Region

End Class

<System.Diagnostics.DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> _
<DataContract(Name:="EBTUndistributedFood", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class EBTUndistributedFood
    Inherits WICBusinessObject

#Region "Property"
    <DataMember()> _
    Public Property FirstUseDt() As DateTimeOffset

    <DataMember()> _
    Public Property ID() As Guid

    <DataMember()> _
    Public Property IncF_ID() As Guid

    <DataMember()> _
    Public Property InsertDt() As DateTime

    <DataMember()> _
    Public Property InsertStfpID() As Guid

    <DataMember()> _
    Public Property ModifyDt() As DateTime

    <DataMember()> _
    Public Property ModifyStfpID() As Guid

    ''' <summary>
    ''' Unlike the issued-food classes, PCon_ID here is a non-nullable Guid and always holds a
    ''' value.
    ''' </summary>
    <DataMember()> _
    Public Property PCon_ID() As Guid

    <DataMember()> _
    Public Property Quantity() As Decimal

    ''' <summary>
    ''' ReturnedQty and Quantity are independent Decimal values. The class does not check that the
    ''' returned amount stays within Quantity or at or above zero.
    ''' </summary>
    <DataMember()> _
    Public Property ReturnedQty() As Decimal
#End Region

End Class

<System.Diagnostics.DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> _
<DataContract(Name:="EUIssuanceRemoved", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class EUIssuanceRemoved
    Inherits WICBusinessObject

#Region "Property"
    ''' <summary>
    ''' Every date in this class is nullable, including the DateTime forms, so a removed record can
    ''' carry none of its create, first-use or last-use dates. As with EBTIssuedFood, the three
    ''' forms of each date are not kept in step.
    ''' </summary>
    <DataMember()> _
    Public Property CreateDt() As DateTimeOffset?

    <DataMember()> _
    Public Property CreateDtAsSaved() As DateTimeOffset?

    <DataMember()> _
    Public Property CreateDtDate() As DateTime?

    <DataMember()> _
    Public Property FirstUseDt() As DateTimeOffset?

    <DataMember()> _
    Public Property FirstUseDtAsSaved() As DateTimeOffset?

    <DataMember()> _
    Public Property FirstUseDtDate() As DateTime?

    <DataMember()> _
    Public Property ID() As Guid

    <DataMember()> _
    Public Property IncF_ID() As Guid

    <DataMember()> _
    Public Property InsertDt() As DateTime

    <DataMember()> _
    Public Property InsertStfpID() As Guid

    <DataMember()> _
    Public Property LastUseDt() As DateTimeOffset?

    <DataMember()> _
    Public Property LastUseDtAsSaved() As DateTimeOffset?

    <DataMember()> _
    Public Property LastUseDtDate() As DateTime?

    ''' <summary>
    ''' PRx_ID is written before Part_ID because ordinal ordering places uppercase R (0x52) ahead of
    ''' lowercase a (0x61).
    ''' </summary>
    <DataMember()> _
    Public Property PRx_ID() As Guid?

    <DataMember()> _
    Public Property Part_ID() As Guid?

    <DataMember()> _
    Public Property SFI_ID() As Guid
#End Region

End Class

<System.Diagnostics.DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> _
<DataContract(Name:="IncomeDeterm", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class IncomeDeterm
    Inherits WICBusinessObject

#Region "Property"
    <DataMember()> _
    Public Property AffidavitReasonCd() As String

    ''' <summary>
    ''' DetermPeriodAmt, HouseholdSizeNr and TotalYearlyIncomeAmt are all nullable. No property here
    ''' computes the yearly total from the period amount and DetermPeriodCd, so the sender must
    ''' supply each value it wants kept.
    ''' </summary>
    <DataMember()> _
    Public Property DetermPeriodAmt() As Decimal?

    <DataMember()> _
    Public Property DetermPeriodCd() As String

    ''' <summary>
    ''' Short limits the household size to at most 32,767.
    ''' </summary>
    <DataMember()> _
    Public Property HouseholdSizeNr() As Short?

    <DataMember()> _
    Public Property ID() As Guid

    <DataMember()> _
    Public Property IncF_ID() As Guid

    ''' <summary>
    ''' Follows the same paired-array pattern as EBTIssuance, with removed detail rows kept apart
    ''' from IncomeDetermDetailList.
    ''' </summary>
    <DataMember()> _
    Public Property IncomeDetermDetailDeletedList() As IncomeDetermDetail()

    <DataMember()> _
    Public Property IncomeDetermDetailList() As IncomeDetermDetail()

    <DataMember()> _
    Public Property InsertDt() As DateTime

    <DataMember()> _
    Public Property InsertStfpID() As Guid

    <DataMember()> _
    Public Property ModifyDt() As DateTime

    <DataMember()> _
    Public Property ModifyStfpID() As Guid

    <DataMember()> _
    Public Property RecordedDt() As DateTimeOffset

    <DataMember()> _
    Public Property SI_ID() As Guid?

    <DataMember()> _
    Public Property TotalYearlyIncomeAmt() As Decimal?
#End Region

End Class
