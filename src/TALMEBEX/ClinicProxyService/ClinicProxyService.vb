' Wraps each data service operation in a method that opens a fresh ClinicServicesDataServiceClient
' on the endpoint picked when the WorkItem is injected, sends the session id from the WorkItem's
' "SessionID" item, and closes the client on success or aborts it on error. Timeouts are retried
' after two seconds, a "Session does not exist" fault re-authenticates and calls again, other
' faults are rethrown as plain exceptions, and connectivity errors prompt Retry or Cancel. Each
' retry is a recursive call to the same public method, and some are counted in _timesTried, one
' field shared by all operations. Read operations need the Workitem property set.
Imports TALMEBEX.Services.ClinicServices.BusinessObjects
Imports System.ServiceModel
Imports System.Windows.Forms
Imports TALMEBEX.Infrastructure.Interface
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Services
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.ServiceModel.Dispatcher
Imports System.ServiceModel.Security
Namespace Global.TALMEBEX.ClinicProxyService
''' <summary>
''' Keeps no client between calls. Each public method creates its own client and ends it with Close
''' or Abort before it returns or recurses, so one instance can serve every operation of
''' IClinicProxyService.
''' </summary>
Public Class ClinicProxyService
    Implements IClinicProxyService, IDisposable

    ''' <summary>
    ''' Set only through the Workitem property. It supplies the "SessionID" item, the root WorkItem
    ''' that receives the login flag, and the IAuthenticationService. When it is Nothing, the retry
    ''' logic runs without any prompt.
    ''' </summary>
    Private _workitem As WorkItem
    ''' <summary>
    ''' Read from the WorkItem's "Connected" item. False selects the local endpoint and makes
    ''' SaveBenefitFamily, RetrieveParticipants, SaveCertificationSnapshot, SaveEBTCard and
    ''' ManualFIUpdate mark the entity Disconnected. DualParticipantSearch sends its inverse to the
    ''' service.
    ''' </summary>
    Private _isConnected As Boolean = True
    ''' <summary>
    ''' Name of a client endpoint configuration, passed to every ClinicServicesDataServiceClient
    ''' constructor. It keeps the connected name until the Workitem setter runs.
    ''' </summary>
    Private _endPoint As String = "ClinicServicesDataServiceEndPoint"
    ''' <summary>
    ''' Counts consecutive timeouts in every operation, and unprompted connectivity retries in the
    ''' entity-sending operations. It returns to zero only when a count passes ten or when
    ''' SaveBenefitFamily exits, so a count left by one operation carries into the next.
    ''' </summary>
    Private _timesTried As Integer

#Region " IDisposable Support "
    ' To detect redundant calls
    Private disposedValue As Boolean = False
    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Nothing is released here, because each operation closes or aborts its own client.
        ' disposedValue only records that disposal took place.
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True

    End Sub

#Region " IDisposable Support "
    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(ByVal disposing As Boolean).
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Dispose(True) followed by GC.SuppressFinalize is the standard disposable pattern. A
        ' derived class adds cleanup by overriding Dispose(Boolean), not this method.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region

#Region "Exception Handling Methods"

    ''' <summary>
    ''' Used by the general Catch of every operation. Only a CommunicationException produces a
    ''' result: the user's Retry or Cancel when a WorkItem exists, otherwise Retry. Any other error
    ''' is thrown again as a new plain Exception carrying the original message and inner exception,
    ''' so the caller never receives the original exception object or its stack trace.
    ''' </summary>
    Private Function ReThrowException(ByVal ex As Exception) As MsgBoxResult
        ' New MsgBoxResult starts at the enum's zero value; each branch that returns overwrites
        ' it.
        Dim retval As New MsgBoxResult
        If TypeOf ex Is CommunicationException Then
            If _workitem IsNot Nothing Then
                ' The reason text depends on the concrete exception type. For example, an
                ' EndpointNotFoundException yields "Remote endpoint could not be found or
                ' reached."
                Dim reason As String = GetCommunicationExceptionReason(ex)
                ' MessageBox.Show returns a DialogResult, which is stored in a MsgBoxResult. Retry
                ' and Cancel have the same numeric values in both enums, so callers can compare
                ' the answer with MsgBoxResult.Retry.
                retval = MessageBox.Show("The workstation or application cannot communicate with the server." + vbCrLf + _
                  "When the connectivity problem has been resolved, press Retry;" + vbCrLf + _
                  "otherwise, press Cancel to close the application." + vbCrLf + vbCrLf + _
                  "Reason: " & reason, "Connectivity Problem", MessageBoxButtons.RetryCancel, MessageBoxIcon.Question)
            Else
                ' Without a WorkItem there is nobody to ask, so the call is retried without a
                ' prompt. SaveBenefitFamily, SaveCertificationSnapshot and SaveEBTCard count these
                ' retries and wait 60 seconds between them; RetrieveParticipants, the roster saves
                ' and ManualFIUpdate count them and retry at once. Each rethrows after ten.
                retval = MsgBoxResult.Retry
            End If
        Else
            'rethrow original exception
            Throw New Exception(ex.Message, ex.InnerException)
        End If
        ' Callers retry on Retry and treat any other answer as Cancel, which ends the process.
        Return retval
    End Function

    ''' <summary>
    ''' Timeout overload. With a WorkItem, the prompt appears only when showMessageBox is True,
    ''' which every caller passes when _timesTried equals 10; otherwise Retry is returned without
    ''' asking. Input that is not a TimeoutException is thrown again as a plain Exception, as in the
    ''' one-argument overload.
    ''' </summary>
    Private Function ReThrowException(ByVal ex As Exception, ByVal showMessageBox As Boolean) As MsgBoxResult
        Dim retval As New MsgBoxResult
        If TypeOf ex Is TimeoutException Then
            If (_workitem IsNot Nothing) Then
                If (showMessageBox) Then
                    ' Unlike the connectivity prompt, this one shows ex.Message directly as the
                    ' reason, with no mapping by type.
                    retval = MessageBox.Show("The request has been timed out, " + vbCrLf + _
                                           "press Retry to initiate the request again or Cancel to close the application" + vbCrLf + _
                                           vbCrLf + "Reason: " + vbCrLf + ex.Message, "Request Timeout", MessageBoxButtons.RetryCancel, MessageBoxIcon.Question)
                Else
                    retval = MsgBoxResult.Retry
                End If
            Else
                ' Without a WorkItem a timeout is always answered Retry here. The caller's counter
                ' is what ends the loop, by rethrowing once the count passes ten.
                retval = MsgBoxResult.Retry
            End If

        Else
            'rethrow original exception
            Throw New Exception(ex.Message, ex.InnerException)
        End If
        Return retval
    End Function

    ''' <summary>
    ''' A plain FaultException binds to this overload, while FaultException(Of
    ''' TALMEBEXServiceException) binds to the next one because it is the more specific type. Both
    ''' always throw, so no caller continues past a call to either.
    ''' </summary>
    Private Sub ReThrowException(ByVal ex As FaultException)
        'rethrow original exception
        Throw New Exception(ex.Message, ex.InnerException)
    End Sub

    ''' <summary>
    ''' Builds one message from the fault message, the detail message and each string in
    ''' Detail.Exceptions, joined by line breaks, and throws it as a plain Exception. Example: a
    ''' 40-character fault message, a 60-character detail message and two 1,500-character detail
    ''' lines give 40+2+60+2+1500+2+1500 = 3,106 characters, which are cut to the first 2,000.
    ''' </summary>
    Private Sub ReThrowException(ByVal ex As FaultException(Of TALMEBEXServiceException))
        If ex.Detail IsNot Nothing Then
            Dim exMessage As String = ex.Message & vbCrLf & ex.Detail.Message
            For Each detailEx As String In ex.Detail.Exceptions
                exMessage &= vbCrLf & detailEx
            Next
            ' Substring(0, 2000) keeps only the start of the text, so the later detail lines are
            ' the ones lost.
            If exMessage.Length > 2000 Then
                exMessage = exMessage.Substring(0, 2000)
            End If

            'rethrow original exception
            Dim newEx As New Exception(exMessage, ex.InnerException)

            'Get the database error
            If newEx.Data IsNot Nothing AndAlso ex.Detail.ErrorId <> 0 Then
                ' The database error number is stored under the key "ErrorID" only when it is
                ' nonzero. Contains decides between overwriting and Add, because Add on an
                ' existing key would throw.
                If newEx.Data.Contains("ErrorID") Then
                    newEx.Data("ErrorID") = ex.Detail.ErrorId
                Else
                    newEx.Data.Add("ErrorID", ex.Detail.ErrorId)
                End If
            End If
            ' Callers receive Exception rather than FaultException, so they must read
            ' Data("ErrorID") to get the error number.
            Throw newEx
        Else
            'rethrow original exception
            Throw New Exception(ex.Message, ex.InnerException)
        End If
    End Sub

    ''' <summary>
    ''' Maps a CommunicationException subtype to a fixed sentence for the connectivity prompt.
    ''' Select Case True tests each TypeOf from the top and takes the first match, so an entry for a
    ''' derived type must sit above any entry for its base type.
    ''' </summary>
    Private Function GetCommunicationExceptionReason(ByVal ex As Exception) As String
        Dim reason As String = String.Empty
        Select Case True
            Case TypeOf ex Is ActionNotSupportedException
                reason = "The action related to the operation invoked does not match any action of operations in the server."
            Case TypeOf ex Is AddressAccessDeniedException
                reason = "Access to the address is denied."
            Case TypeOf ex Is AddressAlreadyInUseException
                reason = "Address is unavailable because it is already in use."
            Case TypeOf ex Is ChannelTerminatedException
                reason = "Channel is terminated due to server closing the associated connection."
            Case TypeOf ex Is CommunicationObjectAbortedException
                reason = "The call to a communication object has aborted."
            Case TypeOf ex Is CommunicationObjectFaultedException
                reason = "The call to a communication object has faulted."
            Case TypeOf ex Is MessageFilterException
                reason = "The quota of nodes inspected by a filter is exceeded."
            Case TypeOf ex Is EndpointNotFoundException
                reason = "Remote endpoint could not be found or reached."
            Case TypeOf ex Is FaultException
                reason = "SOAP Fault."
            Case TypeOf ex Is PoisonMessageException
                reason = "The Message is deemed poison."
            Case TypeOf ex Is ProtocolException
                reason = "Communication with the remote party is impossible due to mismatched data transfer protocols."
            Case TypeOf ex Is MessageSecurityException
                reason = "Error with the security applied on a message."
            Case TypeOf ex Is SecurityAccessDeniedException
                reason = "Security authorization request failed."
            Case TypeOf ex Is SecurityNegotiationException
                reason = "Error in negotiating the security context for a message."
            Case TypeOf ex Is ServerTooBusyException
                reason = "Server is too busy to accept a message."
            Case TypeOf ex Is ServiceActivationException
                reason = "Service failed to activate."
            ' Types not listed, such as a plain CommunicationException, fall back to the
            ' exception's own message.
            Case Else
                reason = ex.Message
        End Select
        Return reason
    End Function

    ''' <summary>
    ''' Environment.Exit(0) ends the process at once with exit code 0. The caller's Return is never
    ''' reached, so nothing is handed back to the caller after Cancel.
    ''' </summary>
    Private Sub CloseApplication()
        Environment.Exit(0)
    End Sub

#End Region

    ''' <summary>
    ''' The ServiceDependency attribute makes the Composite UI Application Block inject the owning
    ''' WorkItem when the service is built, and that injection runs this setter.
    ''' </summary>
    <ServiceDependency()> _
    Public WriteOnly Property Workitem() As WorkItem
        Set(ByVal value As WorkItem)
            _workitem = value
            ' DirectCast expects the "Connected" item to hold a Boolean. The value is read once
            ' here, so a later change to the item has no effect on the endpoint or on offline
            ' stamping until the property is set again.
            _isConnected = DirectCast(_workitem.Items.Get("Connected"), Boolean)
            If _isConnected Then
                _endPoint = "ClinicServicesDataServiceEndPoint"
            Else
                ' The disconnected case uses a separately configured endpoint; the client
                ' constructors below take whichever name was chosen here.
                _endPoint = "ClinicServicesDataServiceLocalEndPoint"
            End If

        End Set
    End Property

    ''' <summary>
    ''' Fetches one scanned document by id. It shows the shape every operation below repeats: build
    ''' a client, read "SessionID", call the service, and Close on success; on failure, Abort and
    ''' then retry, re-authenticate, rethrow or exit depending on the exception type. A retry is a
    ''' call to this same method, so each attempt gets a new client, and the innermost successful
    ''' result is passed back up through every level.
    ''' </summary>
    Public Function GetScannedDocument(ByVal id As Guid) As ScannedDocumentDatasetEntity Implements IClinicProxyService.GetScannedDocument
        Dim result As New ScannedDocumentDatasetEntity
        ' The client is created before the Try, so a missing or bad endpoint configuration fails
        ' straight to the caller and never reaches these handlers.
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim sessionId As Guid
        ' Catch order matters. FaultException(Of TALMEBEXServiceException) derives from
        ' FaultException, which derives from CommunicationException. The typed fault must be
        ' caught first, and both fault handlers must come before the general handler; otherwise a
        ' service fault would be shown as a connectivity problem and retried. TimeoutException is
        ' not a CommunicationException, so only its own handler sees it.
        Try
            ' Read operations use _workitem without a null check. If it is Nothing, the
            ' NullReferenceException reaches the general handler and comes out as a plain
            ' Exception.
            If _workitem.Items.Contains("SessionID") Then
                sessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
            End If
            result = client.GetScannedDocument(sessionId, id)
            ' Close runs only after a successful call. Every handler calls Abort instead, because
            ' a client that has thrown may be faulted, and Close on a faulted channel would itself
            ' throw.
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ' The prompt appears only on a timeout that arrives while _timesTried is already 10.
            ' Starting from 0 with a WorkItem: ten silent retries, two seconds apart, raise the
            ' count to 10, and the eleventh timeout shows the box. Retry there pushes the count to
            ' 11, which resets it to 0 and starts another silent round.
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    ' Without a WorkItem, the counter is the only stop. The original call and ten
                    ' retries all time out, the eleventh timeout pushes the count to 11, and Throw
                    ' ends the chain.
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            ' Throw with no operand rethrows timeoutEx with its stack trace.
                            ' Because it runs inside the Catch of a nested call, each outer call
                            ' passes it on instead of catching it again.
                            Throw
                        End If
                    End If
                    ' The two-second pause applies to every timeout retry, whether or not the user
                    ' was asked.
                    System.Threading.Thread.Sleep(2000)
                    result = GetScannedDocument(id)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    ' Cancel on the timeout prompt ends the process through CloseApplication.
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            ' This exact fault text, compared ignoring case under the current culture, is the only
            ' signal of an expired session. Any other wording goes to ReThrowException.
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                ' Get with True requires the authentication service to be registered. The
                ' recursive call reads "SessionID" again, so it sends whatever session the new
                ' login stored in the WorkItem.
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                result = GetScannedDocument(id)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            ' Reached by CommunicationException subtypes and by any other error. Only the former
            ' return an answer; the rest are rethrown inside ReThrowException.
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    ' Connectivity retries here are immediate and uncounted: each press of Retry
                    ' makes exactly one more call.
                    result = GetScannedDocument(id)
                Else
                    CloseApplication()
                End If
            End If
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Fetches the light form of a benefit family by id. isEBTState goes to the service unchanged
    ''' and is sent again on every retry, so all attempts ask for the same variant.
    ''' </summary>
    Public Function GetLightBenefitFamily(ByVal id As Guid, ByVal isEBTState As Boolean) As LightBenefitFamilyDatasetEntity Implements IClinicProxyService.GetLightBenefitFamily
        Dim result As New LightBenefitFamilyDatasetEntity
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim sessionId As Guid
        Try
            ' The session id is read again on each attempt, which is why re-authentication only
            ' needs to call this method again.
            If _workitem.Items.Contains("SessionID") Then
                sessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
            End If
            result = client.GetLightBenefitFamily(sessionId, id, isEBTState)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ' _timesTried is shared, so a count left at 10 by an earlier operation makes the very
            ' first timeout here show the prompt.
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    ' The recursive call's result replaces the empty entity created at the top of
                    ' this level.
                    result = GetLightBenefitFamily(id, isEBTState)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            ' A typed fault with any other message is turned into a plain Exception that carries
            ' the detail lines and any ErrorID.
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                result = GetLightBenefitFamily(id, isEBTState)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    ' The user can press Retry any number of times; each press adds one nested
                    ' call with its own client.
                    result = GetLightBenefitFamily(id, isEBTState)
                Else
                    CloseApplication()
                End If
            End If
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Fetches a full benefit family by Guid. The three flags go to the service as given and are
    ''' resent unchanged on every retry.
    ''' </summary>
    Public Function GetBenefitFamilyById(ByVal id As Guid, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As BenefitFamilyDatasetEntity Implements IClinicProxyService.GetBenefitFamilyById
        Dim result As New BenefitFamilyDatasetEntity
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim sessionId As Guid
        Try
            If _workitem.Items.Contains("SessionID") Then
                sessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
            End If
            ' The session id always goes first, ahead of the caller's arguments, here and in every
            ' read operation.
            result = client.GetBenefitFamilyById(sessionId, id, isEBTState, isMergeUtility, isFarmersMarketState)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    ' Example: a count of 7 left by earlier calls allows only three more silent
                    ' retries (7 to 8, 8 to 9, 9 to 10) before the next timeout shows the prompt.
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    result = GetBenefitFamilyById(id, isEBTState, isMergeUtility, isFarmersMarketState)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            ' After re-authentication, the nested call uses the new session, and its result
            ' becomes this call's result.
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                result = GetBenefitFamilyById(id, isEBTState, isMergeUtility, isFarmersMarketState)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ' An untyped FaultException is never retried; it always leaves this method as a plain
            ' Exception.
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    result = GetBenefitFamilyById(id, isEBTState, isMergeUtility, isFarmersMarketState)
                Else
                    CloseApplication()
                End If
            End If
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Same as GetBenefitFamilyById, but sends the integer FFFamilyId in place of a Guid, together
    ''' with the same three flags.
    ''' </summary>
    Public Function GetBenefitFamilyByFFFamilyId(ByVal FFFamilyId As Integer, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As BenefitFamilyDatasetEntity Implements IClinicProxyService.GetBenefitFamilyByFFFamilyId
        Dim result As New BenefitFamilyDatasetEntity
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim sessionId As Guid
        Try
            If _workitem.Items.Contains("SessionID") Then
                sessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
            End If
            ' If the service replies with Nothing, that Nothing replaces the empty entity created
            ' above and is returned as is.
            result = client.GetBenefitFamilyByFFFamilyId(sessionId, FFFamilyId, isEBTState, isMergeUtility, isFarmersMarketState)
            client.Close()
        Catch timeoutEx As TimeoutException
            ' Abort drops the channel at once, without the closing exchange. It runs before any
            ' retry, so no failed client stays open while the next attempt runs.
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    ' Thread.Sleep blocks the calling thread for the whole two-second pause.
                    System.Threading.Thread.Sleep(2000)
                    result = GetBenefitFamilyByFFFamilyId(FFFamilyId, isEBTState, isMergeUtility, isFarmersMarketState)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                result = GetBenefitFamilyByFFFamilyId(FFFamilyId, isEBTState, isMergeUtility, isFarmersMarketState)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            ' An error that is not a CommunicationException, such as a failure while reading the
            ' WorkItem, is thrown from inside ReThrowException, and no retry follows.
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    result = GetBenefitFamilyByFFFamilyId(FFFamilyId, isEBTState, isMergeUtility, isFarmersMarketState)
                Else
                    CloseApplication()
                End If
            End If
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Fetches the family roster for one clinic. Here the session is a separate argument; in
    ''' SaveRosterFamilyIds it travels inside the entity instead.
    ''' </summary>
    Public Function GetRosterFamilyIds(ByVal clinicId As Guid) As FamilyRosterDatasetEntity Implements IClinicProxyService.GetRosterFamilyIds
        Dim result As New FamilyRosterDatasetEntity
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim sessionId As Guid
        Try
            If _workitem.Items.Contains("SessionID") Then
                sessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
            End If
            result = client.GetRosterFamilyIds(sessionId, clinicId)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ' Nesting grows with each retry: the eleventh timeout in a row is handled eleven calls
            ' deep, and the final result is handed back through every level.
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    result = GetRosterFamilyIds(clinicId)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            ' The login flag goes into the root WorkItem, not this one, and is added before
            ' Authenticate runs, in the same order in every operation.
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                result = GetRosterFamilyIds(clinicId)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    ' Each Retry on the connectivity prompt adds one nested call; nothing here
                    ' limits how many the user can make.
                    result = GetRosterFamilyIds(clinicId)
                Else
                    CloseApplication()
                End If
            End If
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Member roster counterpart of GetRosterFamilyIds, taking the same clinic id argument.
    ''' </summary>
    Public Function GetRosterMemberIds(ByVal clinicId As Guid) As MemberRosterDatasetEntity Implements IClinicProxyService.GetRosterMemberIds
        Dim result As New MemberRosterDatasetEntity
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim sessionId As Guid
        Try
            If _workitem.Items.Contains("SessionID") Then
                sessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
            End If
            ' The read operation is GetRosterMemberIds on the client, while the matching save
            ' calls SaveRosterMembersIds.
            result = client.GetRosterMemberIds(sessionId, clinicId)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    result = GetRosterMemberIds(clinicId)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            ' Only the typed fault reaches re-authentication. An untyped FaultException with the
            ' same text goes to the next handler and becomes a plain Exception.
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                result = GetRosterMemberIds(clinicId)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    ' No pause comes before this retry, unlike the timeout path, which always
                    ' waits two seconds.
                    result = GetRosterMemberIds(clinicId)
                Else
                    CloseApplication()
                End If
            End If
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Fetches the certification snapshot for one family member by Guid. The edited snapshot goes
    ''' back through SaveCertificationSnapshot.
    ''' </summary>
    Public Function GetCertificationSnapshotByFamilyMemberId(ByVal familyMemberId As Guid) As CertificationSnapshotDataSetEntity Implements IClinicProxyService.GetCertificationSnapshotByFamilyMemberId
        Dim result As New CertificationSnapshotDataSetEntity
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim sessionId As Guid
        Try
            If _workitem.Items.Contains("SessionID") Then
                sessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
            End If
            result = client.GetCertificationSnapshotByFamilyMemberId(sessionId, familyMemberId)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ' Read operations never reset the count on success. After three timeouts and then a
            ' success, _timesTried stays at 3 for whatever call comes next.
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    result = GetCertificationSnapshotByFamilyMemberId(familyMemberId)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                result = GetCertificationSnapshotByFamilyMemberId(familyMemberId)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            ' The prompt text comes from GetCommunicationExceptionReason; for a
            ' ServerTooBusyException it reads "Server is too busy to accept a message."
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    result = GetCertificationSnapshotByFamilyMemberId(familyMemberId)
                Else
                    CloseApplication()
                End If
            End If
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Fetches the statewide list entry for an integer FFMemberId, sending the session id ahead of
    ''' it.
    ''' </summary>
    Public Function GetStatewideListByFFMemberId(ByVal FFMemberId As Integer) As StatewideListDataSetEntity Implements IClinicProxyService.GetStatewideListByFFMemberId
        Dim result As New StatewideListDataSetEntity
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim sessionId As Guid
        Try
            If _workitem.Items.Contains("SessionID") Then
                sessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
            End If
            ' The id is sent as an Integer with no range check, so zero or negative values reach
            ' the service unchanged.
            result = client.GetStatewideListByFFMemberId(sessionId, FFMemberId)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    ' Every timeout retry resends the same FFMemberId after the pause.
                    result = GetStatewideListByFFMemberId(FFMemberId)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                ' A session fault never counts toward _timesTried; only timeouts and unprompted
                ' connectivity failures do.
                result = GetStatewideListByFFMemberId(FFMemberId)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    result = GetStatewideListByFFMemberId(FFMemberId)
                Else
                    CloseApplication()
                End If
            End If
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Looks up an EBT card from two Decimal parts of its number through the service operation
    ''' GetEBTCardByCardNumbers. The recursive retries pass two arguments, so they bind to this
    ''' overload and not to the single-number one below.
    ''' </summary>
    Public Function GetEBTCardByCardNumber(ByVal cardNumber1 As Decimal, ByVal cardNumber2 As Decimal) As EBTCardDataSetEntity Implements IClinicProxyService.GetEBTCardByCardNumber
        Dim result As New EBTCardDataSetEntity
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim sessionId As Guid
        Try
            If _workitem.Items.Contains("SessionID") Then
                sessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
            End If
            ' The two parts are sent in the order given; this method neither joins them nor
            ' validates them.
            result = client.GetEBTCardByCardNumbers(sessionId, cardNumber1, cardNumber2)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    ' Two-argument recursion keeps this retry in this overload.
                    result = GetEBTCardByCardNumber(cardNumber1, cardNumber2)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                result = GetEBTCardByCardNumber(cardNumber1, cardNumber2)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    result = GetEBTCardByCardNumber(cardNumber1, cardNumber2)
                Else
                    CloseApplication()
                End If
            End If
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Single-number overload, calling the service's GetEBTCardByCardNumber. Its retries pass one
    ''' argument and so stay in this overload.
    ''' </summary>
    Public Function GetEBTCardByCardNumber(ByVal cardNumber As Decimal) As EBTCardDataSetEntity Implements IClinicProxyService.GetEBTCardByCardNumber
        Dim result As New EBTCardDataSetEntity
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim sessionId As Guid
        Try
            If _workitem.Items.Contains("SessionID") Then
                sessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
            End If
            result = client.GetEBTCardByCardNumber(sessionId, cardNumber)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    ' After the pause, the same card number is sent on a new client.
                    result = GetEBTCardByCardNumber(cardNumber)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                ' Re-authentication followed by the nested call behaves as in the two-part lookup.
                result = GetEBTCardByCardNumber(cardNumber)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    result = GetEBTCardByCardNumber(cardNumber)
                Else
                    CloseApplication()
                End If
            End If
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Passes FINumbers to the service operation GetManualFIDatasetByFINumbers exactly as given.
    ''' This method does no splitting or checking of the string, and a Nothing value is sent as
    ''' Nothing.
    ''' </summary>
    Public Function GetManualFIByFINumbers(ByVal FINumbers As String) As ManualFIDataSetEntity Implements IClinicProxyService.GetManualFIByFINumbers
        Dim result As New ManualFIDataSetEntity
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim sessionId As Guid
        Try
            If _workitem.Items.Contains("SessionID") Then
                sessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
            End If
            result = client.GetManualFIDatasetByFINumbers(sessionId, FINumbers)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ' Counting and prompting follow the shared timeout rule: with a WorkItem, the prompt
            ' appears on the timeout that finds _timesTried at 10.
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    result = GetManualFIByFINumbers(FINumbers)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                ' The saved form of this data goes back through ManualFIUpdate, which carries the
                ' session inside the entity instead.
                result = GetManualFIByFINumbers(FINumbers)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    result = GetManualFIByFINumbers(FINumbers)
                Else
                    CloseApplication()
                End If
            End If
        End Try
        Return result
    End Function

    ''' <summary>
    ''' All three ids are Nullable(Of Guid) and reach the service unchanged, Nothing included,
    ''' together with the economic unit number string.
    ''' </summary>
    Public Function GetBenefitsAvailable(ByVal LA_ID As Nullable(Of Guid), ByVal clinicID As Nullable(Of Guid), ByVal stfpID As Nullable(Of Guid), ByVal economicUnitNumber As String) As BenefitsAvailableDataSetEntity Implements IClinicProxyService.GetBenefitsAvailable
        Dim result As New BenefitsAvailableDataSetEntity
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim sessionId As Guid
        Try
            If _workitem.Items.Contains("SessionID") Then
                sessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
            End If
            result = client.GetBenefitsAvailable(sessionId, LA_ID, clinicID, stfpID, economicUnitNumber)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    ' Nullable arguments keep their values across retries, so each attempt asks
                    ' the same question.
                    result = GetBenefitsAvailable(LA_ID, clinicID, stfpID, economicUnitNumber)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                ' The nested call after re-authentication reads the new "SessionID" from the
                ' WorkItem.
                result = GetBenefitsAvailable(LA_ID, clinicID, stfpID, economicUnitNumber)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    result = GetBenefitsAvailable(LA_ID, clinicID, stfpID, economicUnitNumber)
                Else
                    CloseApplication()
                End If
            End If
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Returns a clinic id as a Nullable(Of Guid). Unlike the entity reads, result starts as
    ''' Nothing, and a service reply of Nothing is passed on unchanged.
    ''' </summary>
    Public Function GetClinicIdByEconmicUnitNumber(ByVal economicUnitNumber As Long) As Nullable(Of Guid) Implements IClinicProxyService.GetClinicIdByEconmicUnitNumber
        Dim result As Nullable(Of Guid) = Nothing
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim sessionId As Guid
        Try
            If _workitem.Items.Contains("SessionID") Then
                sessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
            End If
            ' economicUnitNumber is a Long here, while GetBenefitsAvailable takes the same kind of
            ' number as a string.
            result = client.GetClinicIdByEconmicUnitNumber(sessionId, economicUnitNumber)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    ' The nested result, including Nothing, becomes this call's result.
                    result = GetClinicIdByEconmicUnitNumber(economicUnitNumber)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                result = GetClinicIdByEconmicUnitNumber(economicUnitNumber)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    result = GetClinicIdByEconmicUnitNumber(economicUnitNumber)
                Else
                    CloseApplication()
                End If
            End If
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Sends a benefit family and returns the entity the service sends back. It differs from the
    ''' reads in three ways: the session id travels inside the entity, connectivity errors without a
    ''' WorkItem are retried up to ten times with a minute between tries, and the Finally block
    ''' clears _timesTried on every exit.
    ''' </summary>
    Public Function SaveBenefitFamily(ByVal entity As BenefitFamilyDatasetEntity, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As BenefitFamilyDatasetEntity Implements IClinicProxyService.SaveBenefitFamily
        Dim newSessionId As Guid
        Dim result As BenefitFamilyDatasetEntity = Nothing
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Try
            ' Offline saves are stamped first: Disconnected marks the entity and Version records
            ' Application.ProductVersion of the running client. A retry stamps the same values
            ' again.
            If Not _isConnected Then
                entity.Disconnected = True
                entity.Version = System.Windows.Forms.Application.ProductVersion
            End If
            ' Unlike the reads, this checks _workitem first, so a save can run without a WorkItem.
            ' In that case the entity keeps whatever SessionID it already carries.
            If _workitem IsNot Nothing AndAlso _workitem.Items.Contains("SessionID") Then
                Dim sessionId As Guid = DirectCast(_workitem.Items.Get("SessionID"), Guid)
                ' The entity's SessionID is overwritten only when it differs, so the WorkItem's
                ' session always wins whenever one is stored.
                If Not entity.SessionID.Equals(sessionId) Then
                    entity.SessionID = sessionId
                End If
            End If
            ' The session is not a separate argument; the service receives it only as
            ' entity.SessionID.
            result = client.SaveBenefitFamily(entity, isEBTState, isMergeUtility, isFarmersMarketState)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ' Timeout counts still build up across nested retries, because the Finally blocks that
            ' clear the count run only while the chain unwinds.
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    result = SaveBenefitFamily(entity, isEBTState, isMergeUtility, isFarmersMarketState)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            ' After Authenticate, the new session id is copied into the entity before the retry.
            ' The retry would also copy it at its start whenever the WorkItem holds "SessionID".
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                If _workitem.Items.Contains("SessionID") Then
                    newSessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
                End If
                entity.SessionID = newSessionId
                result = SaveBenefitFamily(entity, isEBTState, isMergeUtility, isFarmersMarketState)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    ' Without a WorkItem, ReThrowException always answers Retry, so this counter
                    ' is the only stop. Trace: the first call fails, count 1, wait 60 s; each
                    ' later failure adds one; the eleventh call fails, the count reaches 11, it is
                    ' reset to 0, and the error is rethrown. That is ten waits, 600 seconds of
                    ' sleeping, before the caller sees the error.
                    If _workitem Is Nothing Then
                        _timesTried += 1
                        If _timesTried > 10 Then
                            _timesTried = 0
                            ' This rethrows ex, the original exception, not the plain Exception
                            ' wrapping used for other errors.
                            Throw
                        End If
                        System.Threading.Thread.Sleep(60000)
                        result = SaveBenefitFamily(entity, isEBTState, isMergeUtility, isFarmersMarketState)
                    Else
                        ' With a WorkItem, the user chose Retry at the prompt, so the next call
                        ' follows with no pause and no count.
                        result = SaveBenefitFamily(entity, isEBTState, isMergeUtility, isFarmersMarketState)
                    End If
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Finally
            ' Finally runs at every level as nested calls unwind. Once this method returns or
            ' throws, _timesTried is 0 for the next operation.
            _timesTried = 0
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Sends the family entity with FFMemberIds and StfpId, and returns the entity the service
    ''' sends back in place of the one passed in. Offline stamping and session handling are as in
    ''' SaveBenefitFamily. Connectivity retries are immediate; without a WorkItem they are counted,
    ''' and the error is rethrown after ten.
    ''' </summary>
    Public Function RetrieveParticipants(ByVal entity As BenefitFamilyDatasetEntity, ByVal FFMemberIds As String, ByVal StfpId As Guid, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As BenefitFamilyDatasetEntity Implements IClinicProxyService.RetrieveParticipants
        ' The entity variable is reassigned with the service's reply, and each level returns the
        ' reply of the innermost successful attempt.
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim newSessionId As Guid
        Try
            If Not _isConnected Then
                entity.Disconnected = True
                entity.Version = System.Windows.Forms.Application.ProductVersion
            End If
            ' Without a WorkItem, the entity's own SessionID reaches the service unchanged.
            If _workitem IsNot Nothing AndAlso _workitem.Items.Contains("SessionID") Then
                Dim sessionId As Guid = DirectCast(_workitem.Items.Get("SessionID"), Guid)
                If Not entity.SessionID.Equals(sessionId) Then
                    entity.SessionID = sessionId
                End If
            End If
            ' FFMemberIds is sent as a single string and StfpId as a Guid, alongside the three
            ' flags; neither is parsed or checked here.
            entity = client.RetrieveParticipants(entity, FFMemberIds, StfpId, isEBTState, isMergeUtility, isFarmersMarketState)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    ' The retry sends the entity already stamped and carrying the session from the
                    ' first attempt; the stamping and session copy simply run again.
                    entity = RetrieveParticipants(entity, FFMemberIds, StfpId, isEBTState, isMergeUtility, isFarmersMarketState)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                If _workitem.Items.Contains("SessionID") Then
                    newSessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
                End If
                ' The nested call receives the entity with the new session set, then repeats the
                ' offline stamping and session check before calling the service.
                entity.SessionID = newSessionId
                entity = RetrieveParticipants(entity, FFMemberIds, StfpId, isEBTState, isMergeUtility, isFarmersMarketState)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    ' Only the case without a WorkItem is counted. With a WorkItem the user chose
                    ' Retry, and the call repeats uncounted.
                    If _workitem Is Nothing Then
                        _timesTried += 1
                        If _timesTried > 10 Then
                            _timesTried = 0
                            Throw
                        End If
                    End If
                    entity = RetrieveParticipants(entity, FFMemberIds, StfpId, isEBTState, isMergeUtility, isFarmersMarketState)
                Else
                    CloseApplication()
                End If
            End If
        End Try
        Return entity
    End Function

    ''' <summary>
    ''' The session id is carried only in entity.SessionID; clinicId and the entity are the only
    ''' arguments sent. No offline stamping is done here. Connectivity retries are immediate; without
    ''' a WorkItem they are counted, and the error is rethrown after ten.
    ''' </summary>
    Public Function SaveRosterFamilyIds(ByVal clinicId As Guid, ByVal entity As FamilyRosterDatasetEntity) As FamilyRosterDatasetEntity Implements IClinicProxyService.SaveRosterFamilyIds
        ' result starts as an empty roster and is replaced by the service's reply or by a nested
        ' retry's result.
        Dim result As New FamilyRosterDatasetEntity
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim newSessionId As Guid
        Try
            ' The same session copy as SaveBenefitFamily runs, but there is no Disconnected or
            ' Version stamping.
            If _workitem IsNot Nothing AndAlso _workitem.Items.Contains("SessionID") Then
                Dim sessionId As Guid = DirectCast(_workitem.Items.Get("SessionID"), Guid)
                If Not entity.SessionID.Equals(sessionId) Then
                    entity.SessionID = sessionId
                End If
            End If
            result = client.SaveRosterFamilyIds(clinicId, entity)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    ' Timeouts are counted here whether or not a WorkItem exists, unlike the
                    ' connectivity failures below.
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    result = SaveRosterFamilyIds(clinicId, entity)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                If _workitem.Items.Contains("SessionID") Then
                    newSessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
                End If
                ' The new session is written into the entity because the service reads it from
                ' there and not from a separate argument.
                entity.SessionID = newSessionId
                result = SaveRosterFamilyIds(clinicId, entity)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    ' Trace without a WorkItem: failures one to ten raise the count to 10, each
                    ' retried at once with no pause. The eleventh failure raises it to 11, resets
                    ' it and rethrows, so the only delay is the time the eleven calls take.
                    If _workitem Is Nothing Then
                        _timesTried += 1
                        If _timesTried > 10 Then
                            _timesTried = 0
                            Throw
                        End If
                    End If
                    ' The nested call's reply becomes this call's result.
                    result = SaveRosterFamilyIds(clinicId, entity)
                Else
                    CloseApplication()
                End If
            End If
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Member roster save. It calls the client operation SaveRosterMembersIds and otherwise follows
    ''' SaveRosterFamilyIds step by step, including session-only stamping and immediate counted
    ''' retries.
    ''' </summary>
    Public Function SaveRosterMemberIds(ByVal clinicId As Guid, ByVal entity As MemberRosterDatasetEntity) As MemberRosterDatasetEntity Implements IClinicProxyService.SaveRosterMemberIds
        Dim result As New MemberRosterDatasetEntity
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim newSessionId As Guid
        Try
            If _workitem IsNot Nothing AndAlso _workitem.Items.Contains("SessionID") Then
                Dim sessionId As Guid = DirectCast(_workitem.Items.Get("SessionID"), Guid)
                ' As in the other saves, the stored session replaces the entity's session only
                ' when the two differ.
                If Not entity.SessionID.Equals(sessionId) Then
                    entity.SessionID = sessionId
                End If
            End If
            ' clinicId is sent separately from the entity; the entity itself carries the session.
            result = client.SaveRosterMembersIds(clinicId, entity)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    ' Timeout retries wait two seconds, while the unprompted connectivity retries
                    ' below do not wait.
                    result = SaveRosterMemberIds(clinicId, entity)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                If _workitem.Items.Contains("SessionID") Then
                    newSessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
                End If
                entity.SessionID = newSessionId
                ' Re-authentication does not touch _timesTried, so a count left by earlier
                ' timeouts still applies to the retried save.
                result = SaveRosterMemberIds(clinicId, entity)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    If _workitem Is Nothing Then
                        _timesTried += 1
                        If _timesTried > 10 Then
                            _timesTried = 0
                            Throw
                        End If
                    End If
                    result = SaveRosterMemberIds(clinicId, entity)
                Else
                    CloseApplication()
                End If
            End If
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Sends a batch of waiting-list updates for one StfpId and returns nothing, so the caller
    ''' learns of success only from the absence of an exception.
    ''' </summary>
    Public Sub WaitingListUpdate(ByVal waitingListUpdates As List(Of WaitingListUpdateParticipant), ByVal StfpId As Guid) Implements IClinicProxyService.WaitingListUpdate
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim sessionId As Guid
        Try
            If _workitem.Items.Contains("SessionID") Then
                sessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
            End If
            ' ToArray builds a new array on each attempt, and every retry sends the whole batch
            ' again. A Nothing list fails here and comes out of the general handler as a plain
            ' Exception.
            client.WaitingListUpdate(sessionId, waitingListUpdates.ToArray(), StfpId)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    ' After a timeout, the whole batch is sent again, because this method does not
                    ' track which items were already sent.
                    WaitingListUpdate(waitingListUpdates, StfpId)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                ' The retry reads the new session from the WorkItem; the updates themselves carry
                ' no session.
                WaitingListUpdate(waitingListUpdates, StfpId)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    ' Connectivity retries are immediate and uncounted, so the batch is resent
                    ' once per press of Retry.
                    WaitingListUpdate(waitingListUpdates, StfpId)
                Else
                    CloseApplication()
                End If
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Calls the service's UpdateAppointmentForTodayToSeen for a benefit family. stfpID may be
    ''' Nothing and is passed on unchanged; nothing is returned.
    ''' </summary>
    Public Sub UpdateAppointmentForTodayToSeen(ByVal benefitFamilyId As Guid, ByVal stfpID As Nullable(Of Guid)) Implements IClinicProxyService.UpdateAppointmentForTodayToSeen
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim sessionId As Guid
        Try
            If _workitem.Items.Contains("SessionID") Then
                sessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
            End If
            ' The session id goes first, then the family id and the optional stfpID, in the same
            ' order on every attempt.
            client.UpdateAppointmentForTodayToSeen(sessionId, benefitFamilyId, stfpID)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    ' Each timeout retry sends the same request again, after the same two-second
                    ' pause.
                    UpdateAppointmentForTodayToSeen(benefitFamilyId, stfpID)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                ' A session fault leads to a new login and one more call with the same arguments.
                UpdateAppointmentForTodayToSeen(benefitFamilyId, stfpID)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    UpdateAppointmentForTodayToSeen(benefitFamilyId, stfpID)
                Else
                    CloseApplication()
                End If
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Sends a list of BFPC assignments for one StfpId as an array. Like WaitingListUpdate, it
    ''' returns nothing, and each retry resends the whole list.
    ''' </summary>
    Public Sub BFPCAssignment(ByVal BFPCAssignments As List(Of BFPCAssignment), ByVal StfpId As Guid) Implements IClinicProxyService.BFPCAssignment
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim sessionId As Guid
        Try
            If _workitem.Items.Contains("SessionID") Then
                sessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
            End If
            ' ToArray is called on every attempt, so a Nothing list fails here before anything is
            ' sent.
            client.BFPCAssignment(sessionId, BFPCAssignments.ToArray(), StfpId)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    ' Two-second pause, then the same list and StfpId are sent on a new client.
                    BFPCAssignment(BFPCAssignments, StfpId)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                BFPCAssignment(BFPCAssignments, StfpId)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    ' Connectivity retries for this batch are immediate and uncounted, unlike the
                    ' counted retries of the entity saves.
                    BFPCAssignment(BFPCAssignments, StfpId)
                Else
                    CloseApplication()
                End If
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Saves a certification snapshot with the same stamping as SaveBenefitFamily. Without a
    ''' WorkItem, running out of retries rethrows, as in SaveBenefitFamily. Cancel closes the
    ''' application without checking for a WorkItem.
    ''' </summary>
    Public Function SaveCertificationSnapshot(ByVal entity As CertificationSnapshotDataSetEntity) As CertificationSnapshotDataSetEntity Implements IClinicProxyService.SaveCertificationSnapshot
        ' result stays Nothing until a service reply or a nested retry's result replaces it.
        Dim result As CertificationSnapshotDataSetEntity = Nothing
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim newSessionId As Guid
        Try
            If Not _isConnected Then
                entity.Disconnected = True
                entity.Version = System.Windows.Forms.Application.ProductVersion
            End If
            If _workitem IsNot Nothing AndAlso _workitem.Items.Contains("SessionID") Then
                Dim sessionId As Guid = DirectCast(_workitem.Items.Get("SessionID"), Guid)
                If Not entity.SessionID.Equals(sessionId) Then
                    entity.SessionID = sessionId
                End If
            End If
            ' Only the entity is sent; the service reads the session from entity.SessionID.
            result = client.SaveCertificationSnapshot(entity)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ' This method has no Finally, so a successful save leaves _timesTried wherever its
            ' timeouts put it.
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    result = SaveCertificationSnapshot(entity)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                If _workitem.Items.Contains("SessionID") Then
                    newSessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
                End If
                ' The new session is written into the entity before the retry, as in
                ' SaveBenefitFamily.
                entity.SessionID = newSessionId
                result = SaveCertificationSnapshot(entity)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    ' Without a WorkItem, each failure waits a full minute. Ten such waits come
                    ' before the eleventh failure rethrows.
                    If _workitem Is Nothing Then
                        _timesTried += 1
                        If _timesTried > 10 Then
                            _timesTried = 0
                            Throw
                        End If
                        System.Threading.Thread.Sleep(60000)
                        result = SaveCertificationSnapshot(entity)
                    Else
                        ' With a WorkItem, the user's Retry repeats the save at once.
                        result = SaveCertificationSnapshot(entity)
                    End If
                Else
                    CloseApplication()
                End If
            End If
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Saves an EBT card entity with the same offline stamping, session copy and minute-long
    ''' unprompted retries as SaveBenefitFamily, but has no Finally to clear _timesTried.
    ''' </summary>
    Public Function SaveEBTCard(ByVal entity As EBTCardDataSetEntity) As EBTCardDataSetEntity Implements IClinicProxyService.SaveEBTCard
        Dim result As EBTCardDataSetEntity = Nothing
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim newSessionId As Guid
        Try
            ' Offline, the entity is marked Disconnected and given the running application's
            ' ProductVersion before it is sent.
            If Not _isConnected Then
                entity.Disconnected = True
                entity.Version = System.Windows.Forms.Application.ProductVersion
            End If
            If _workitem IsNot Nothing AndAlso _workitem.Items.Contains("SessionID") Then
                Dim sessionId As Guid = DirectCast(_workitem.Items.Get("SessionID"), Guid)
                If Not entity.SessionID.Equals(sessionId) Then
                    entity.SessionID = sessionId
                End If
            End If
            ' The reply replaces result; the entity passed in is not returned.
            result = client.SaveEBTCard(entity)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    result = SaveEBTCard(entity)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                If _workitem.Items.Contains("SessionID") Then
                    newSessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
                End If
                ' The nested call then stamps and checks the session again before it calls the
                ' service.
                entity.SessionID = newSessionId
                result = SaveEBTCard(entity)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    If _workitem Is Nothing Then
                        _timesTried += 1
                        If _timesTried > 10 Then
                            _timesTried = 0
                            Throw
                        End If
                        ' Sleep(60000) pauses the thread for 60 seconds. Across ten failed
                        ' retries, that adds up to ten minutes before the error reaches the
                        ' caller.
                        System.Threading.Thread.Sleep(60000)
                        result = SaveEBTCard(entity)
                    Else
                        ' With a WorkItem there is no pause, because the user has just chosen
                        ' Retry.
                        result = SaveEBTCard(entity)
                    End If
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Calls the service's SaveManualFI operation and returns nothing. Connectivity retries are
    ''' immediate; without a WorkItem they are counted, and the error is rethrown after ten.
    ''' </summary>
    Public Sub ManualFIUpdate(ByVal entity As ManualFIDataSetEntity) Implements IClinicProxyService.ManualFIUpdate
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim newSessionId As Guid
        Try
            ' Offline, only Disconnected is stamped. Version keeps whatever value the entity
            ' already has, unlike the other entity saves.
            If Not _isConnected Then
                entity.Disconnected = True
            End If
            If _workitem IsNot Nothing AndAlso _workitem.Items.Contains("SessionID") Then
                Dim sessionId As Guid = DirectCast(_workitem.Items.Get("SessionID"), Guid)
                If Not entity.SessionID.Equals(sessionId) Then
                    entity.SessionID = sessionId
                End If
            End If
            ' The service operation is SaveManualFI, and nothing from the call is kept.
            client.SaveManualFI(entity)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    ' After the pause, the same entity, with its stamp and session, is sent again.
                    ManualFIUpdate(entity)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                If _workitem.Items.Contains("SessionID") Then
                    newSessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
                End If
                ' The new session is written into the entity because that is the only place this
                ' operation carries it.
                entity.SessionID = newSessionId
                ManualFIUpdate(entity)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    If _workitem Is Nothing Then
                        _timesTried += 1
                        If _timesTried > 10 Then
                            _timesTried = 0
                            Throw
                        End If
                    End If
                    ' Without a WorkItem, failures are retried at once, and the eleventh in a row
                    ' is rethrown.
                    ManualFIUpdate(entity)
                Else
                    CloseApplication()
                End If
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Sends the caller's family-search filters to the service's AdvancedSearch in the same order,
    ''' with the session id first. [alias] is bracketed because Alias is a reserved word in Visual
    ''' Basic.
    ''' </summary>
    Public Function AdvancedSearch(ByVal FFLocalAgencyID As Nullable(Of Integer), ByVal FFClinicID As Nullable(Of Integer), ByVal soundex As Nullable(Of Boolean), ByVal [alias] As Nullable(Of Boolean), ByVal waitingList As Nullable(Of Boolean), ByVal lastName As String, ByVal firstName As String, ByVal birthDate As String, ByVal mailingZip As String, ByVal homePhoneAreaCode As String, ByVal homePhoneNumber As String) As FamilySearchNonSimpleDatasetEntity Implements IClinicProxyService.AdvancedSearch
        Dim result As New FamilySearchNonSimpleDatasetEntity
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim sessionId As Guid
        Try
            If _workitem.Items.Contains("SessionID") Then
                sessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
            End If
            ' Every filter is passed as given, and Nothing in a nullable or string filter is not
            ' replaced by any default.
            result = client.AdvancedSearch(sessionId, FFLocalAgencyID, FFClinicID, soundex, [alias], waitingList, lastName, firstName, birthDate, mailingZip, homePhoneAreaCode, homePhoneNumber)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    ' Each timeout retry repeats the full filter set after the pause.
                    result = AdvancedSearch(FFLocalAgencyID, FFClinicID, soundex, [alias], waitingList, lastName, firstName, birthDate, mailingZip, homePhoneAreaCode, homePhoneNumber)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                ' After re-authentication, the same search runs again under the new session.
                result = AdvancedSearch(FFLocalAgencyID, FFClinicID, soundex, [alias], waitingList, lastName, firstName, birthDate, mailingZip, homePhoneAreaCode, homePhoneNumber)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    result = AdvancedSearch(FFLocalAgencyID, FFClinicID, soundex, [alias], waitingList, lastName, firstName, birthDate, mailingZip, homePhoneAreaCode, homePhoneNumber)
                Else
                    CloseApplication()
                End If
            End If
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Takes the same filters as AdvancedSearch without the alias flag, plus a required integer
    ''' FFMemberID that is sent last.
    ''' </summary>
    Public Function ParticipantSketchSearch(ByVal FFLocalAgencyID As Nullable(Of Integer), ByVal FFClinicID As Nullable(Of Integer), ByVal soundex As Nullable(Of Boolean), ByVal waitingList As Nullable(Of Boolean), ByVal lastName As String, ByVal firstName As String, ByVal birthDate As String, ByVal mailingZip As String, ByVal homePhoneAreaCode As String, ByVal homePhoneNumber As String, ByVal FFMemberID As Integer) As FamilySearchNonSimpleDatasetEntity Implements IClinicProxyService.ParticipantSketchSearch
        Dim result As New FamilySearchNonSimpleDatasetEntity
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim sessionId As Guid
        Try
            If _workitem.Items.Contains("SessionID") Then
                sessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
            End If
            ' The argument order here differs from AdvancedSearch, so a change to either call must
            ' match its own service signature.
            result = client.ParticipantSketchSearch(sessionId, FFLocalAgencyID, FFClinicID, soundex, waitingList, lastName, firstName, birthDate, mailingZip, homePhoneAreaCode, homePhoneNumber, FFMemberID)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    ' Timeout retries repeat all eleven filter values unchanged.
                    result = ParticipantSketchSearch(FFLocalAgencyID, FFClinicID, soundex, waitingList, lastName, firstName, birthDate, mailingZip, homePhoneAreaCode, homePhoneNumber, FFMemberID)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                result = ParticipantSketchSearch(FFLocalAgencyID, FFClinicID, soundex, waitingList, lastName, firstName, birthDate, mailingZip, homePhoneAreaCode, homePhoneNumber, FFMemberID)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    result = ParticipantSketchSearch(FFLocalAgencyID, FFClinicID, soundex, waitingList, lastName, firstName, birthDate, mailingZip, homePhoneAreaCode, homePhoneNumber, FFMemberID)
                Else
                    CloseApplication()
                End If
            End If
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Family search by a single kind of key. The five numeric keys are nullable and the other
    ''' three are strings; all eight go to the service in order after the session id.
    ''' </summary>
    Public Function SimpleSearch(ByVal FFFamilyId As Nullable(Of Integer), ByVal FFMemberId As Nullable(Of Integer), ByVal oldMemberId As String, ByVal FINumber As String, ByVal FmgsYear As String, ByVal checkNumber As Nullable(Of Integer), ByVal EbtCardNumber As Nullable(Of Decimal), ByVal economicUnitNumber As Nullable(Of Long)) As FamilySearchDatasetEntity Implements IClinicProxyService.SimpleSearch
        Dim result As New FamilySearchDatasetEntity
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim sessionId As Guid
        Try
            If _workitem.Items.Contains("SessionID") Then
                sessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
            End If
            ' This method does not check which keys are set; an empty search is sent as is.
            result = client.SimpleSearch(sessionId, FFFamilyId, FFMemberId, oldMemberId, FINumber, FmgsYear, checkNumber, EbtCardNumber, economicUnitNumber)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    ' The retry sends the same keys, so its result answers the same query.
                    result = SimpleSearch(FFFamilyId, FFMemberId, oldMemberId, FINumber, FmgsYear, checkNumber, EbtCardNumber, economicUnitNumber)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                result = SimpleSearch(FFFamilyId, FFMemberId, oldMemberId, FINumber, FmgsYear, checkNumber, EbtCardNumber, economicUnitNumber)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    result = SimpleSearch(FFFamilyId, FFMemberId, oldMemberId, FINumber, FmgsYear, checkNumber, EbtCardNumber, economicUnitNumber)
                Else
                    CloseApplication()
                End If
            End If
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Name-based participant search narrowed by currentFamilyId, agency and clinic. It returns
    ''' RetParticipantAdvSearchDatasetEntity, a different type from the AdvancedSearch result.
    ''' </summary>
    Public Function RetrieveParticipantAdvancedSearch(ByVal currentFamilyId As Nullable(Of Integer), ByVal FFLocalAgencyID As Nullable(Of Integer), ByVal FFClinicID As Nullable(Of Integer), ByVal lastName As String, ByVal firstName As String, ByVal birthDate As String, ByVal useSoundexSearch As Nullable(Of Boolean), ByVal aliasName As Nullable(Of Boolean), ByVal zipCode As String, ByVal areaCode As String, ByVal phoneNumber As String) As RetParticipantAdvSearchDatasetEntity Implements IClinicProxyService.RetrieveParticipantAdvancedSearch
        Dim result As New RetParticipantAdvSearchDatasetEntity
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim sessionId As Guid
        Try
            If _workitem.Items.Contains("SessionID") Then
                sessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
            End If
            ' The session id comes first, then all eleven arguments in the order the method
            ' receives them.
            result = client.RetrieveParticipantAdvancedSearch(sessionId, currentFamilyId, FFLocalAgencyID, FFClinicID, lastName, firstName, birthDate, useSoundexSearch, aliasName, zipCode, areaCode, phoneNumber)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    ' After the pause, the same search is sent on a new client.
                    result = RetrieveParticipantAdvancedSearch(currentFamilyId, FFLocalAgencyID, FFClinicID, lastName, firstName, birthDate, useSoundexSearch, aliasName, zipCode, areaCode, phoneNumber)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                result = RetrieveParticipantAdvancedSearch(currentFamilyId, FFLocalAgencyID, FFClinicID, lastName, firstName, birthDate, useSoundexSearch, aliasName, zipCode, areaCode, phoneNumber)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    result = RetrieveParticipantAdvancedSearch(currentFamilyId, FFLocalAgencyID, FFClinicID, lastName, firstName, birthDate, useSoundexSearch, aliasName, zipCode, areaCode, phoneNumber)
                Else
                    CloseApplication()
                End If
            End If
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Participant search by agency, family or member number, or old participant id, with the three
    ''' integer keys nullable.
    ''' </summary>
    Public Function RetrieveParticipantSimpleSearch(ByVal FFLocalAgencyID As Nullable(Of Integer), ByVal FFFamilyId As Nullable(Of Integer), ByVal FFMemberID As Nullable(Of Integer), ByVal oldParticipantId As String) As RetParticipantSimpleSearchDatasetEntity Implements IClinicProxyService.RetrieveParticipantSimpleSearch
        Dim result As New RetParticipantSimpleSearchDatasetEntity
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim sessionId As Guid
        Try
            If _workitem.Items.Contains("SessionID") Then
                sessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
            End If
            ' Each key is passed unchanged, Nothing included.
            result = client.RetrieveParticipantSimpleSearch(sessionId, FFLocalAgencyID, FFFamilyId, FFMemberID, oldParticipantId)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    ' The timeout retry resends the same keys.
                    result = RetrieveParticipantSimpleSearch(FFLocalAgencyID, FFFamilyId, FFMemberID, oldParticipantId)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                result = RetrieveParticipantSimpleSearch(FFLocalAgencyID, FFFamilyId, FFMemberID, oldParticipantId)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    result = RetrieveParticipantSimpleSearch(FFLocalAgencyID, FFFamilyId, FFMemberID, oldParticipantId)
                Else
                    CloseApplication()
                End If
            End If
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Participant search by name, sex and birth date. The two wildcard flags and a nullable
    ''' birthDate are passed through.
    ''' </summary>
    Public Function DualParticipantSearch(ByVal firstName As String, ByVal firstNameWild As Boolean, ByVal lastName As String, ByVal lastNameWild As Boolean, ByVal sex As String, ByVal birthDate As Nullable(Of DateTime)) As DualParticipantSearchDatasetEntity Implements IClinicProxyService.DualParticipantSearch
        Dim result As New DualParticipantSearchDatasetEntity
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim sessionId As Guid
        Try
            If _workitem.Items.Contains("SessionID") Then
                sessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
            End If
            ' Not _isConnected is inserted as the second service argument, so an offline client
            ' sends True there, and the caller cannot change it.
            result = client.DualParticipantSearch(sessionId, Not _isConnected, firstName, firstNameWild, lastName, lastNameWild, sex, birthDate)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    ' A retry sends the same offline flag, because _isConnected changes only when
                    ' the Workitem property is set.
                    result = DualParticipantSearch(firstName, firstNameWild, lastName, lastNameWild, sex, birthDate)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                result = DualParticipantSearch(firstName, firstNameWild, lastName, lastNameWild, sex, birthDate)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    result = DualParticipantSearch(firstName, firstNameWild, lastName, lastNameWild, sex, birthDate)
                Else
                    CloseApplication()
                End If
            End If
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Here soundex, BFPCNotAssigned and BFPCRecentlyAssigned are plain Booleans, while
    ''' BFPCAssignmentSearch takes the same three as nullable.
    ''' </summary>
    Public Function BFPCCaseloadSearch(ByVal FFLocalAgencyId As Nullable(Of Integer), ByVal FFClinicId As Nullable(Of Integer), ByVal soundex As Boolean, ByVal lastName As String, ByVal firstName As String, ByVal BFPCFirstName As String, ByVal BFPCLastName As String, ByVal category As String, ByVal BFPCNotAssigned As Boolean, ByVal BFPCRecentlyAssigned As Boolean, ByVal WICStatusCd As String) As BFPCCaseloadSearchDatasetEntity Implements IClinicProxyService.BFPCCaseloadSearch
        Dim result As New BFPCCaseloadSearchDatasetEntity
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim sessionId As Guid
        Try
            If _workitem.Items.Contains("SessionID") Then
                sessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
            End If
            ' All eleven filters follow the session id in the order received.
            result = client.BFPCCaseloadSearch(sessionId, FFLocalAgencyId, FFClinicId, soundex, lastName, firstName, BFPCFirstName, BFPCLastName, category, BFPCNotAssigned, BFPCRecentlyAssigned, WICStatusCd)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    ' The timeout retry repeats the whole filter set after the pause.
                    result = BFPCCaseloadSearch(FFLocalAgencyId, FFClinicId, soundex, lastName, firstName, BFPCFirstName, BFPCLastName, category, BFPCNotAssigned, BFPCRecentlyAssigned, WICStatusCd)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                result = BFPCCaseloadSearch(FFLocalAgencyId, FFClinicId, soundex, lastName, firstName, BFPCFirstName, BFPCLastName, category, BFPCNotAssigned, BFPCRecentlyAssigned, WICStatusCd)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    result = BFPCCaseloadSearch(FFLocalAgencyId, FFClinicId, soundex, lastName, firstName, BFPCFirstName, BFPCLastName, category, BFPCNotAssigned, BFPCRecentlyAssigned, WICStatusCd)
                Else
                    CloseApplication()
                End If
            End If
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Assignment-side search over the same BFPC filters. It has no participant name filters, and
    ''' its flags are nullable.
    ''' </summary>
    Public Function BFPCAssignmentSearch(ByVal FFLocalAgencyId As Nullable(Of Integer), ByVal FFClinicId As Nullable(Of Integer), ByVal soundex As Nullable(Of Boolean), ByVal BFPCFirstName As String, ByVal BFPCLastName As String, ByVal category As String, ByVal BFPCNotAssigned As Nullable(Of Boolean), ByVal BFPCRecentlyAssigned As Nullable(Of Boolean), ByVal WICStatusCd As String) As BFPCAssignmentSearchDatasetEntity Implements IClinicProxyService.BFPCAssignmentSearch
        Dim result As New BFPCAssignmentSearchDatasetEntity
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim sessionId As Guid
        Try
            If _workitem.Items.Contains("SessionID") Then
                sessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
            End If
            ' A Nothing flag is sent as Nothing rather than as False.
            result = client.BFPCAssignmentSearch(sessionId, FFLocalAgencyId, FFClinicId, soundex, BFPCFirstName, BFPCLastName, category, BFPCNotAssigned, BFPCRecentlyAssigned, WICStatusCd)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    ' Same filters, new client and two-second pause on each timeout retry.
                    result = BFPCAssignmentSearch(FFLocalAgencyId, FFClinicId, soundex, BFPCFirstName, BFPCLastName, category, BFPCNotAssigned, BFPCRecentlyAssigned, WICStatusCd)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                result = BFPCAssignmentSearch(FFLocalAgencyId, FFClinicId, soundex, BFPCFirstName, BFPCLastName, category, BFPCNotAssigned, BFPCRecentlyAssigned, WICStatusCd)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    result = BFPCAssignmentSearch(FFLocalAgencyId, FFClinicId, soundex, BFPCFirstName, BFPCLastName, category, BFPCNotAssigned, BFPCRecentlyAssigned, WICStatusCd)
                Else
                    CloseApplication()
                End If
            End If
        End Try
        Return result
    End Function

    ''' <summary>
    ''' effStartDate and effEndDate are strings sent without parsing, so their format is whatever
    ''' the caller supplies.
    ''' </summary>
    Public Function WaitingListSearch(ByVal FFLocalAgencyId As Nullable(Of Integer), ByVal FFClinicId As Nullable(Of Integer), ByVal category As String, ByVal priority As Nullable(Of Integer), ByVal effStartDate As String, ByVal effEndDate As String) As WaitingListSearchDatasetEntity Implements IClinicProxyService.WaitingListSearch
        Dim result As New WaitingListSearchDatasetEntity
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim sessionId As Guid
        Try
            If _workitem.Items.Contains("SessionID") Then
                sessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
            End If
            ' Nothing in category, priority or either date is passed on unchanged.
            result = client.WaitingListSearch(sessionId, FFLocalAgencyId, FFClinicId, category, priority, effStartDate, effEndDate)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    ' The retry repeats the same search after the pause.
                    result = WaitingListSearch(FFLocalAgencyId, FFClinicId, category, priority, effStartDate, effEndDate)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                result = WaitingListSearch(FFLocalAgencyId, FFClinicId, category, priority, effStartDate, effEndDate)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    result = WaitingListSearch(FFLocalAgencyId, FFClinicId, category, priority, effStartDate, effEndDate)
                Else
                    CloseApplication()
                End If
            End If
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Family search by local agency and investigator type code, the last operation to follow the
    ''' shared read pattern.
    ''' </summary>
    Public Function InvestigatorFamilySearch(ByVal FFLocalAgencyId As Nullable(Of Integer), ByVal investigatorTypeCode As String) As InvestigatorFamilySearchDatasetEntity Implements IClinicProxyService.InvestigatorFamilySearch
        Dim result As New InvestigatorFamilySearchDatasetEntity
        Dim client As New ClinicServicesDataServiceClient(_endPoint)
        Dim sessionId As Guid
        Try
            If _workitem.Items.Contains("SessionID") Then
                sessionId = DirectCast(_workitem.Items.Get("SessionID"), Guid)
            End If
            ' The session id goes first, then both filters unchanged.
            result = client.InvestigatorFamilySearch(sessionId, FFLocalAgencyId, investigatorTypeCode)
            client.Close()
        Catch timeoutEx As TimeoutException
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim showMessageBox As Boolean = (_timesTried = 10)
            Dim answer As MsgBoxResult = ReThrowException(timeoutEx, showMessageBox)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    _timesTried += 1
                    If _timesTried > 10 Then
                        _timesTried = 0
                        If _workitem Is Nothing Then
                            Throw
                        End If
                    End If
                    System.Threading.Thread.Sleep(2000)
                    ' Timeout retries resend both filters after two seconds.
                    result = InvestigatorFamilySearch(FFLocalAgencyId, investigatorTypeCode)
                Else
                    If _workitem Is Nothing Then
                        Throw
                    End If
                    CloseApplication()
                End If
            End If
        Catch serviceFault As FaultException(Of TALMEBEXServiceException)
            If client IsNot Nothing Then
                client.Abort()
            End If
            If serviceFault.Message.Equals("Session does not exist", StringComparison.CurrentCultureIgnoreCase) Then
                _workitem.RootWorkItem.Items.Add(True, "SetForLoginAgain")
                _workitem.Services.Get(Of IAuthenticationService)(True).Authenticate()
                result = InvestigatorFamilySearch(FFLocalAgencyId, investigatorTypeCode)
            Else
                ReThrowException(serviceFault)
            End If
        Catch fault As FaultException
            If client IsNot Nothing Then
                client.Abort()
            End If
            ReThrowException(fault)
        Catch ex As Exception
            If client IsNot Nothing Then
                client.Abort()
            End If
            Dim answer As MsgBoxResult = ReThrowException(ex)
            If Not answer.Equals(Nothing) Then
                If answer.Equals(MsgBoxResult.Retry) Then
                    ' After an immediate Retry, the nested result becomes this call's result.
                    result = InvestigatorFamilySearch(FFLocalAgencyId, investigatorTypeCode)
                Else
                    CloseApplication()
                End If
            End If
        End Try
        Return result
    End Function
End Class
End Namespace
