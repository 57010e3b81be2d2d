' Declares the data contracts for several clinic records sent through a service: a CompletedNtrEd
' record with its pamphlet and counseling-point child rows, a breastfeeding record, an FCP record
' and a participant comment. Each class has no behavior. It is a set of auto-properties marked
' DataMember, all inheriting WICBusinessObject, so the DataContractSerializer reads and writes
' every listed property. Data moves only by setting properties before sending and reading them
' after receiving. Nothing here checks values or links the records to each other.
Option Strict On
Option Explicit On

Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

#Region " CompletedNtrEd "

''' <summary>
''' DebuggerStepThrough makes the debugger step over these property accessors. The DataContract Name
''' and Namespace fix the element name and namespace used on the wire. Renaming the class leaves the
''' contract unchanged, but editing either string breaks clients built against the old contract.
''' </summary>
<DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> _
<DataContract(Name:="CompletedNtrEd", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class CompletedNtrEd
    Inherits WICBusinessObject


    ''' <summary>
    ''' The trailing remarks give the database column type each property mirrors. Guid members
    ''' default to Guid.Empty when unset, not Nothing.
    ''' </summary>
    <DataMember()> Public Property ID As Guid 'uniqueidentifier
    <DataMember()> Public Property Part_ID As Guid 'uniqueidentifier
    <DataMember()> Public Property LA_ID As Guid 'uniqueidentifier
    <DataMember()> Public Property RefusedIn As Boolean 'bit
    <DataMember()> Public Property HighRiskFollowUpIn As Boolean 'bit
    <DataMember()> Public Property InsertStfpID As Guid 'uniqueidentifier
    <DataMember()> Public Property InsertDt As DateTime 'datetime
    <DataMember()> Public Property ModifyStfpID As Guid 'uniqueidentifier
    <DataMember()> Public Property ModifyDt As DateTime 'datetime


    ''' <summary>
    ''' The recorded time is carried three ways: two DateTimeOffset values, which keep their UTC
    ''' offset, and a DateTime, which keeps none. No code here keeps the three in step, so whoever
    ''' sets one must set the others.
    ''' </summary>
    <DataMember()> Public Property RecordedDt As DateTimeOffset
    <DataMember()> Public Property RecordedDtAsSaved As DateTimeOffset
    <DataMember()> Public Property RecordedDtDate As DateTime

    ''' <summary>
    ''' These arrays are Nothing until assigned, and the serializer sends them as null. An empty
    ''' array and a null one are distinct on the wire.
    ''' </summary>
    <DataMember()> Public Property ParticipantPamphletList As ParticipantPamphlet()
    <DataMember()> Public Property ParticipantCounselingPointList As ParticipantCounselingPoint()

    ''' <summary>
    ''' Removed pamphlet and counseling-point rows travel in their own arrays, using the same types
    ''' as the current lists, so one object can carry both kinds of rows.
    ''' </summary>
    <DataMember()> Public Property ParticipantPamphletDeletedList As ParticipantPamphlet()
    <DataMember()> Public Property ParticipantCounselingPointDeletedList As ParticipantCounselingPoint()

End Class

#End Region

#Region " ParticipantPamphlet "

<DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> _
<DataContract(Name:="ParticipantPamphlet", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class ParticipantPamphlet
    Inherits WICBusinessObject


    <DataMember()> Public Property ID As Guid 'uniqueidentifier
    ''' <summary>
    ''' CNE_ID sits beside the row's own ID. No code here checks it against any CompletedNtrEd.ID.
    ''' </summary>
    <DataMember()> Public Property CNE_ID As Guid 'uniqueidentifier
    <DataMember()> Public Property NEP_ID As Guid 'uniqueidentifier
    <DataMember()> Public Property InsertStfpID As Guid 'uniqueidentifier
    <DataMember()> Public Property InsertDt As DateTime 'datetime

End Class
#End Region

#Region " ParticipantCounselingPoint "

<DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> _
<DataContract(Name:="ParticipantCounselingPoint", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class ParticipantCounselingPoint
    Inherits WICBusinessObject


    <DataMember()> Public Property ID As Guid 'uniqueidentifier
    <DataMember()> Public Property CNE_ID As Guid 'uniqueidentifier
    <DataMember()> Public Property NECP_ID As Guid 'uniqueidentifier
    <DataMember()> Public Property InsertStfpID As Guid 'uniqueidentifier
    <DataMember()> Public Property InsertDt As DateTime 'datetime

End Class
#End Region

#Region " Breastfeeding "

<DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> _
<DataContract(Name:="Breastfeeding", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class Breastfeeding
    Inherits WICBusinessObject

    <DataMember()> Public Property ID As Guid 'uniqueidentifier
    <DataMember()> Public Property Part_ID As Guid 'uniqueidentifier

    <DataMember()> Public Property RecordedDt As DateTimeOffset 'datetimeoffset
    ''' <summary>
    ''' Nullable members let "not answered" differ from False or zero; an unset value is sent as
    ''' nil.
    ''' </summary>
    <DataMember()> Public Property FromBF As Nullable(Of Boolean) 'bit
    ''' <summary>
    ''' The varchar(2) note gives the column width. Nothing here limits the string length, so a
    ''' longer code passes serialization and fails only where it is stored.
    ''' </summary>
    <DataMember()> Public Property BFActionCd As String 'varchar(2)
    <DataMember()> Public Property BFTermWeekNr As Nullable(Of Short) 'smallint
    <DataMember()> Public Property BFTermRsnCd As String 'varchar(2)

    <DataMember()> Public Property BreastMilkOtherIn As Nullable(Of Boolean) 'bit
    <DataMember()> Public Property BreastMilkOtherCd As String 'varchar(2)

    ''' <summary>
    ''' The week numbers are Short, matching smallint, so each must fit in -32768 to 32767.
    ''' </summary>
    <DataMember()> Public Property FormulaIntroducedWeekNr As Nullable(Of Short) 'smallint
    <DataMember()> Public Property FormulaIntroducedRegWeekNr As Nullable(Of Short) 'smallint
    <DataMember()> Public Property FormulaAmountCd As String 'varchar(2)

    <DataMember()> Public Property OtherFoodIntroducedWeekNr As Nullable(Of Short) 'smallint
    <DataMember()> Public Property OtherIntroducedWeekNr As Nullable(Of Short) 'smallint
    <DataMember()> Public Property OtherIntroducedRegWeekNr As Nullable(Of Short) 'smallint

    <DataMember()> Public Property InsertStfpID As Guid 'uniqueidentifier
    <DataMember()> Public Property InsertDt As DateTime 'datetime
    <DataMember()> Public Property ModifyStfpID As Guid 'uniqueidentifier
    <DataMember()> Public Property ModifyDt As DateTime 'datetime

End Class
#End Region

#Region " FCPNutritionEducation "

<DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> _
<DataContract(Name:="FCPNutritionEducation", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class FCPNutritionEducation
    Inherits WICBusinessObject

    <DataMember()> Public Property ID As Guid 'uniqueidentifier
    <DataMember()> Public Property Part_ID As Guid 'uniqueidentifier
    <DataMember()> Public Property FCP_ID As Guid 'uniqueidentifier

    ''' <summary>
    ''' ParticipantTypeCd has no column note and no length limit in this class.
    ''' </summary>
    <DataMember()> Public Property ParticipantTypeCd As String

    <DataMember()> Public Property InsertStfpID As Guid 'uniqueidentifier
    <DataMember()> Public Property InsertDt As DateTime 'datetime
    <DataMember()> Public Property ModifyStfpID As Guid 'uniqueidentifier
    <DataMember()> Public Property ModifyDt As DateTime 'datetime

End Class

#End Region

#Region " Comment "

<DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> _
<DataContract(Name:="Comment", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class Comment
    Inherits WICBusinessObject

    <DataMember()> Public Property ID As Guid
    <DataMember()> Public Property Part_ID As Guid

    <DataMember()> Public Property CommentText As String
    ''' <summary>
    ''' EffectiveDt follows the same three-form pattern as RecordedDt.
    ''' </summary>
    <DataMember()> Public Property EffectiveDt As DateTimeOffset
    <DataMember()> Public Property EffectiveDtAsSaved As DateTimeOffset
    <DataMember()> Public Property EffectiveDtDate As DateTime
    <DataMember()> Public Property AlertIn As Boolean
    ''' <summary>
    ''' The alert expiry trio is nullable and may be left empty, for example when no expiry is set;
    ''' AlertIn is a separate Boolean. No code here ties the two together.
    ''' </summary>
    <DataMember()> Public Property AlertExpireDt As Nullable(Of DateTimeOffset)
    <DataMember()> Public Property AlertExpireDtAsSaved As Nullable(Of DateTimeOffset)
    <DataMember()> Public Property AlertExpireDtDate As Nullable(Of DateTime)

    <DataMember()> Public Property InsertStfpID As Guid
    <DataMember()> Public Property InsertDt As DateTime
    <DataMember()> Public Property ModifyStfpID As Guid
    <DataMember()> Public Property ModifyDt As DateTime

    ''' <summary>
    ''' StaffFullNm is a plain string contract member with no column-type note.
    ''' </summary>
    <DataMember()> Public Property StaffFullNm As String

End Class

#End Region
