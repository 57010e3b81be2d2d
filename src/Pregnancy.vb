' Carries one pregnancy record as a DataContract that nests BFPCContact, BreastPump and InfantBorn
' items, each in a list array and a deleted-list array. BFPCContact in turn nests
' BFPCDocumentation, so serializing a Pregnancy writes that whole tree through every array that is
' not Nothing. Many dates and counts are nullable, so an unknown value travels as Nothing instead
' of a default.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects
''' <summary>
''' http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects
''' </summary>
<DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class Pregnancy
    Inherits WICBusinessObject

    ''' <summary>
    ''' ActualBabyNr and ExpectedBabyNr are Nothing when there is no value and otherwise range from
    ''' 0 to 255, and nothing here ties them to MultifetalIn.
    ''' </summary>
    <DataMember()> _
    Public Property ActualBabyNr As Nullable(Of Byte)

    <DataMember()> _
    Public Property ActualDeliveryDt As DateTimeOffset?

    <DataMember()> _
    Public Property BFPCContactDeletedList As BFPCContact()

    <DataMember()> _
    Public Property BFPCContactList As BFPCContact()

    <DataMember()> _
    Public Property BFPCExitDt As DateTimeOffset?

    <DataMember()> _
    Public Property BFPCNextContactDt As DateTimeOffset?

    <DataMember()> _
    Public Property BreastPumpDeletedList As BreastPump()

    <DataMember()> _
    Public Property BreastPumpList As BreastPump()

    <DataMember()> _
    Public Property EffectiveDt As DateTimeOffset

    <DataMember()> _
    Public Property ExpectedBabyNr As Nullable(Of Byte)

    <DataMember()> _
    Public Property ExpectedDeliveryDt As DateTimeOffset?

    <DataMember()> _
    Public Property ID As Guid

    <DataMember()> _
    Public Property InfantBornDeletedList As InfantBorn()

    <DataMember()> _
    Public Property InfantBornList As InfantBorn()

    <DataMember()> _
    Public Property InsertDt As Date

    <DataMember()> _
    Public Property InsertStfpID As Guid

    <DataMember()> _
    Public Property LastMenstrualPeriod As DateTimeOffset?

    <DataMember()> _
    Public Property ModifyDt As Date

    <DataMember()> _
    Public Property ModifyStfpID As Guid

    <DataMember()> _
    Public Property MultifetalIn As Boolean

    ''' <summary>
    ''' NoLiveBirthIn can be True, False or Nothing, unlike MultifetalIn, which always serializes as
    ''' True or False.
    ''' </summary>
    <DataMember()> _
    Public Property NoLiveBirthIn As Boolean?

    <DataMember()> _
    Public Property Part_ID As Guid

    ''' <summary>
    ''' Both decimals are nullable and unchecked, and this class neither derives WeightGain from
    ''' PrepregnancyWtLB nor enforces a unit or sign.
    ''' </summary>
    <DataMember()> _
    Public Property PrepregnancyWtLB As Decimal?

    <DataMember()> _
    Public Property WeightGain As Decimal?

End Class
