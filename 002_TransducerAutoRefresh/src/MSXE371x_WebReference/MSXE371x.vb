Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MSXE371x_WebReference
    
    ''' <summary>
    ''' SOAP client for the MSXE371x service. Each operation is offered in three forms. A blocking
    ''' function returns a result and fills ByRef outputs. Two Async overloads start the call and
    ''' return at once. A private handler turns the completion into a public event. Every call is
    ''' sent RPC-style, with request and response elements in the service namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="MSXE371x", [Namespace]:="http://tempuri.org/MSXE371x.xsd")>  _
    Public Class MSXE371x
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One completion delegate per operation. Each stays Nothing until the first Async call for
        ''' that operation, then is created once and reused for every later call on this instance.
        ''' </summary>
        Private TransducerGetNbrOfTypeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This field is set only in the TransducerGetTypeInformationAsync overload that takes a
        ''' state; the shorter overload reaches it by forwarding. Each operation needs a field of
        ''' its own, because the delegate decides which private handler runs and so which Completed
        ''' event is raised. If two operations shared one field, the one that created it first would
        ''' send the other's completions to the wrong event.
        ''' </summary>
        Private TransducerGetTypeInformationOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Both TransducerInitAndStartAutoRefreshAsync overloads use this field, since the
        ''' fourteen-argument one forwards to the fifteen-argument one with Nothing as state. Once
        ''' set, it is never cleared, so the handler stays bound for as long as this client object
        ''' lives.
        ''' </summary>
        Private TransducerInitAndStartAutoRefreshOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransducerGetAutoRefreshValuesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransducerGetAllAutoRefreshValuesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransducerStopAndReleaseAutoRefreshOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is kept apart from the auto-refresh field above. A pending sequence start and a
        ''' pending auto-refresh start therefore each report through their own event, even when both
        ''' are in flight at once with different states.
        ''' </summary>
        Private TransducerInitAndStartSequenceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransducerStopAndReleaseSequenceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransducerInitPrimaryConnectionTestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransducerTestPrimaryConnectionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransducerTestPrimaryShortCircuitOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransducerRearmPrimaryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransducerTestSecondaryConnectionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransducerTestSecondaryShortCircuitOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The IncCounter fields follow the same lazy pattern as the transducer fields. Nothing
        ''' links the init, release, clear and compare-logic fields. The client keeps no record of
        ''' which counter calls have run or in what order, so any needed sequence is up to the
        ''' caller.
        ''' </summary>
        Private IncCounterInitOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IncCounterReleaseOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Both IncCounterRead32BitValueAsync overloads share this field. Its handler raises
        ''' IncCounterRead32BitValueCompleted and passes the whole Results array on, with the value
        ''' and both timestamp parts still unpacked.
        ''' </summary>
        Private IncCounterRead32BitValueOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IncCounterWrite32BitValueOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IncCounterClearOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IncCounterInitAndEnableCompareLogicOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IncCounterDisableAndReleaseCompareLogicOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ExternalTemperatureInitOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ExternalTemperatureReleaseOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ExternalTemperatureReadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ExternalTemperatureGainCalibrationOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The four Calibration fields are independent of each other. As far as this client is
        ''' concerned, a CalibrationNextStepAsync call may be started without any earlier
        ''' CalibrationStartAsync. Any required order between start, status, next step and break is
        ''' left to the caller and the service.
        ''' </summary>
        Private CalibrationStartOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CalibrationGetCurrentStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CalibrationNextStepOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CalibrationBreakOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DataBaseGetNumberOfTransducersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DataBaseGetTransducerTypeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DataBaseGetTransducerInformationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DataBaseAddTransducerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DataBaseDelTransducerOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the last of the per-operation fields. A new operation needs a field here, a
        ''' private handler, an event and both Async overloads. Each of these pieces refers to the
        ''' others by name, so all of them must be added together for the asynchronous form to
        ''' compile and report.
        ''' </summary>
        Private DataBaseSaveTransducersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False means default credentials were enabled only because the constructor found a local
        ''' URL. True means the Url setter must leave credentials alone.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' The constructor builds the client from the application setting and chooses the
        ''' credential mode once. The order inside is fixed. The URL must be stored before the local
        ''' test reads it back through Me.Url, and the flag is decided last. Nothing else is
        ''' configured here, so timeout, proxy and other transport settings keep the base class
        ''' defaults until a caller changes them.
        ''' </summary>
        Public Sub New()
            ' The base constructor runs first. The base Url and UseDefaultCredentials therefore
            ' already hold their defaults when the shadowing setters below read them.
            MyBase.New
            ' This goes through the shadowing Url setter below, not straight to the base property.
            ' The flag is still False at this point, and the base does not yet hold the setting,
            ' so the setter's credential check sees the base's earlier value.
            Me.Url = My.MySettings.Default.TransducerAutoRefresh_MSXE371x_WebReference_MSXE371x
            ' The test runs on the URL just stored. Example: a setting that points at the local
            ' host on port 8080 takes the first branch. The same host on port 80, or any other
            ' host, takes the second.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowing property, which sets
                ' useDefaultCredentialsSetExplicitly to True as a side effect. The next line must
                ' stay after this one to put the flag back to False. If the two lines were
                ' swapped, the flag would stay True and the Url setter would never undo these
                ' credentials.
                Me.UseDefaultCredentials = true
                ' False here marks the default credentials as switched on by the constructor, not
                ' by the caller. This is the only state in which the Url setter will later switch
                ' them off.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any non-local address the flag is set True even though no credentials were
                ' chosen. Later Url changes then never touch UseDefaultCredentials, which keeps
                ' whatever value the base class or the caller gives it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' This is Shadows, not Overrides, so the logic runs only when the call is made through a
        ''' variable typed as MSXE371x. A reference typed as SoapHttpClientProtocol or one of its
        ''' bases reaches the base property and skips the credential handling.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' The getter adds nothing of its own. A value stored through a base-typed
                ' reference skips the shadowing setter but is still returned here, because both
                ' read the same base property.
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are cleared only when all three conditions hold. The current
                ' URL is local, the credentials were switched on by the constructor and never set
                ' by the caller, and the new URL is not local. Example: a client built against the
                ' local host on port 8080 and then pointed at another machine stops sending the
                ' current user's network credentials. If it is pointed at the local host on port
                ' 9000 instead, they stay on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes the base property directly so that
                    ' useDefaultCredentialsSetExplicitly stays False. Going through
                    ' Me.UseDefaultCredentials would mark the value as chosen by the caller.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The base URL may only be replaced after the check, because the check reads the
                ' old URL from MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' The same Shadows rule applies: only assignments made through an MSXE371x-typed reference
        ''' update the flag.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' This reads the same base value the requests use. That includes a False that the
                ' Url setter writes straight to MyBase, which never passes through this property.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The base value is stored before the flag is raised. Example: a client built for
                ' a local URL on port 8080 starts with credentials on and the flag False. Setting
                ' this property to True again leaves credentials on but raises the flag. A later
                ' move to a remote URL then keeps them on instead of turning them off.
                MyBase.UseDefaultCredentials = value
                ' Any assignment here counts as an explicit choice, even one that repeats the
                ' current value. After that the Url setter stops changing credentials. Only the
                ' constructor ever sets the flag back to False.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each Completed event fires once per Async call of its operation, whether the call
        ''' succeeded, failed or was cancelled. The handler receives the error, the cancelled flag
        ''' and the userState of that call, so it must check the error before reading any result.
        ''' </summary>
        Public Event TransducerGetNbrOfTypeCompleted As TransducerGetNbrOfTypeCompletedEventHandler
        
        ''' <summary>
        ''' A handler attached after the Async call starts is still notified, because the private
        ''' handler checks for listeners only when the call completes. A handler attached after
        ''' completion receives nothing for that call, and no completion is replayed later.
        ''' </summary>
        Public Event TransducerGetTypeInformationCompleted As TransducerGetTypeInformationCompletedEventHandler
        
        ''' <summary>
        ''' This event is how an asynchronous caller gets the Integer status and syserrno pair of
        ''' the auto-refresh start. The Async overloads have no ByRef syserrno to fill.
        ''' </summary>
        Public Event TransducerInitAndStartAutoRefreshCompleted As TransducerInitAndStartAutoRefreshCompletedEventHandler
        
        Public Event TransducerGetAutoRefreshValuesCompleted As TransducerGetAutoRefreshValuesCompletedEventHandler
        
        Public Event TransducerGetAllAutoRefreshValuesCompleted As TransducerGetAllAutoRefreshValuesCompletedEventHandler
        
        Public Event TransducerStopAndReleaseAutoRefreshCompleted As TransducerStopAndReleaseAutoRefreshCompletedEventHandler
        
        Public Event TransducerInitAndStartSequenceCompleted As TransducerInitAndStartSequenceCompletedEventHandler
        
        Public Event TransducerStopAndReleaseSequenceCompleted As TransducerStopAndReleaseSequenceCompletedEventHandler
        
        ''' <summary>
        ''' The primary-test events are separate for each operation. A handler that must react to
        ''' every primary test has to be attached to TransducerInitPrimaryConnectionTestCompleted,
        ''' TransducerTestPrimaryConnectionCompleted and TransducerTestPrimaryShortCircuitCompleted
        ''' one by one.
        ''' </summary>
        Public Event TransducerInitPrimaryConnectionTestCompleted As TransducerInitPrimaryConnectionTestCompletedEventHandler
        
        Public Event TransducerTestPrimaryConnectionCompleted As TransducerTestPrimaryConnectionCompletedEventHandler
        
        Public Event TransducerTestPrimaryShortCircuitCompleted As TransducerTestPrimaryShortCircuitCompletedEventHandler
        
        Public Event TransducerRearmPrimaryCompleted As TransducerRearmPrimaryCompletedEventHandler
        
        Public Event TransducerTestSecondaryConnectionCompleted As TransducerTestSecondaryConnectionCompletedEventHandler
        
        Public Event TransducerTestSecondaryShortCircuitCompleted As TransducerTestSecondaryShortCircuitCompletedEventHandler
        
        Public Event IncCounterInitCompleted As IncCounterInitCompletedEventHandler
        
        Public Event IncCounterReleaseCompleted As IncCounterReleaseCompletedEventHandler
        
        Public Event IncCounterRead32BitValueCompleted As IncCounterRead32BitValueCompletedEventHandler
        
        Public Event IncCounterWrite32BitValueCompleted As IncCounterWrite32BitValueCompletedEventHandler
        
        Public Event IncCounterClearCompleted As IncCounterClearCompletedEventHandler
        
        Public Event IncCounterInitAndEnableCompareLogicCompleted As IncCounterInitAndEnableCompareLogicCompletedEventHandler
        
        Public Event IncCounterDisableAndReleaseCompareLogicCompleted As IncCounterDisableAndReleaseCompareLogicCompletedEventHandler
        
        Public Event ExternalTemperatureInitCompleted As ExternalTemperatureInitCompletedEventHandler
        
        Public Event ExternalTemperatureReleaseCompleted As ExternalTemperatureReleaseCompletedEventHandler
        
        Public Event ExternalTemperatureReadCompleted As ExternalTemperatureReadCompletedEventHandler
        
        Public Event ExternalTemperatureGainCalibrationCompleted As ExternalTemperatureGainCalibrationCompletedEventHandler
        
        ''' <summary>
        ''' This event is raised only from OnCalibrationStartOperationCompleted. No other member
        ''' raises it, so the blocking CalibrationStart never fires it, and code that mixes blocking
        ''' and asynchronous calls must handle the blocking results itself.
        ''' </summary>
        Public Event CalibrationStartCompleted As CalibrationStartCompletedEventHandler
        
        Public Event CalibrationGetCurrentStatusCompleted As CalibrationGetCurrentStatusCompletedEventHandler
        
        Public Event CalibrationNextStepCompleted As CalibrationNextStepCompletedEventHandler
        
        Public Event CalibrationBreakCompleted As CalibrationBreakCompletedEventHandler
        
        Public Event DataBaseGetNumberOfTransducersCompleted As DataBaseGetNumberOfTransducersCompletedEventHandler
        
        Public Event DataBaseGetTransducerTypeCompleted As DataBaseGetTransducerTypeCompletedEventHandler
        
        ''' <summary>
        ''' The index is not among the outputs of DataBaseGetTransducerInformation. When several
        ''' indices are requested asynchronously at once, pass one distinct state per index. The
        ''' handler can then use that state to tell which index each completion belongs to.
        ''' </summary>
        Public Event DataBaseGetTransducerInformationCompleted As DataBaseGetTransducerInformationCompletedEventHandler
        
        Public Event DataBaseAddTransducerCompleted As DataBaseAddTransducerCompletedEventHandler
        
        Public Event DataBaseDelTransducerCompleted As DataBaseDelTransducerCompletedEventHandler
        
        ''' <summary>
        ''' This event is raised on the context captured when DataBaseSaveTransducersAsync started.
        ''' A call started on a worker thread that has no SynchronizationContext completes on a
        ''' thread-pool thread instead, and a handler there must marshal any UI work itself.
        ''' </summary>
        Public Event DataBaseSaveTransducersCompleted As DataBaseSaveTransducersCompletedEventHandler
        
        ''' <summary>
        ''' Pattern for every blocking call: results(0) is the service return value, and results(1)
        ''' onward are the output parts in the order the service declares them. Invoke blocks the
        ''' calling thread until the response arrives. On a SOAP fault or transport error it throws,
        ''' and the ByRef arguments keep the values they had before the call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function TransducerGetNbrOfType(ByRef ulValue As ULong) As <System.Xml.Serialization.SoapElementAttribute("sResponse")> DefaultResponse
            ' New Object(-1) {} is a zero-length array, so the request carries no input parts.
            Dim results() As Object = Me.Invoke("TransducerGetNbrOfType", New Object(-1) {})
            ' If the part comes back as Nothing, CType to ULong gives 0 instead of failing. A zero
            ' here therefore cannot be told apart from a missing value.
            ulValue = CType(results(1),ULong)
            ' The cast depends on the sResponse element, named in this function's return
            ' attribute, being read as DefaultResponse. The element name in the attribute and the
            ' type in this cast must change together.
            Return CType(results(0),DefaultResponse)
        End Function
        
        ''' <summary>
        ''' This overload passes Nothing as userState, and the base class treats Nothing as one
        ''' shared key.
        ''' </summary>
        Public Overloads Sub TransducerGetNbrOfTypeAsync()
            ' Example: calling TransducerGetNbrOfTypeAsync() and then
            ' TransducerTestPrimaryConnectionAsync() before the first finishes makes the second
            ' call fail. The operations differ, but both pass Nothing as state.
            Me.TransducerGetNbrOfTypeAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' The base class keys pending calls on this client by userState. A second call started
        ''' while a call with an equal userState is still pending raises an ArgumentException, even
        ''' if it is a different operation. Pass a distinct object to overlap calls.
        ''' </summary>
        Public Overloads Sub TransducerGetNbrOfTypeAsync(ByVal userState As Object)
            ' The field is tested and set without a lock. If two threads make the first call
            ' together, each may create a delegate. Both delegates point at the same method, so
            ' whichever one is stored behaves the same.
            If (Me.TransducerGetNbrOfTypeOperationCompleted Is Nothing) Then
                ' AddressOf binds this instance. The completion therefore raises this client's
                ' event and never the event of another MSXE371x object built from the same
                ' setting.
                Me.TransducerGetNbrOfTypeOperationCompleted = AddressOf Me.OnTransducerGetNbrOfTypeOperationCompleted
            End If
            ' Returns as soon as the request is started. The outcome arrives only through
            ' TransducerGetNbrOfTypeCompleted.
            Me.InvokeAsync("TransducerGetNbrOfType", New Object(-1) {}, Me.TransducerGetNbrOfTypeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs on the SynchronizationContext captured when the Async call started. A call started
        ''' on the form's UI thread completes there, so handlers may update controls directly.
        ''' </summary>
        Private Sub OnTransducerGetNbrOfTypeOperationCompleted(ByVal arg As Object)
            ' TransducerGetNbrOfTypeCompletedEvent is the backing field VB creates for the event,
            ' and it is Nothing when no handler is attached. In that case the result, including
            ' any error, is dropped without notice.
            If (Not (Me.TransducerGetNbrOfTypeCompletedEvent) Is Nothing) Then
                ' The base class hands the completion over as InvokeCompletedEventArgs. Its
                ' Results array has the same layout as in the blocking call.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The sender passed is Me. A single handler attached to several clients can tell
                ' the clients apart by sender, and tell calls on one client apart by UserState.
                RaiseEvent TransducerGetNbrOfTypeCompleted(Me, New TransducerGetNbrOfTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Outputs are read by position. Both ulFrequency and ulImpedance are ULong, so swapping
        ''' indices 6 and 7 would exchange the two values silently with no cast error.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function TransducerGetTypeInformation(ByVal ulIndex As ULong, ByRef ulTransducerSelectionIndex As ULong, ByRef pcName() As Byte, ByRef ulCalibrationStatus As ULong, ByRef ulCalibratedChannels As ULong, ByRef ulType As ULong, ByRef ulFrequency As ULong, ByRef ulImpedance As ULong, ByRef dVeff As Double, ByRef dSensibility As Double, ByRef dRange As Double) As <System.Xml.Serialization.SoapElementAttribute("sResponse")> DefaultResponse
            ' ulIndex is the only input part.
            Dim results() As Object = Me.Invoke("TransducerGetTypeInformation", New Object() {ulIndex})
            ' ulIndex is sent but never echoed back. ulTransducerSelectionIndex is a separate part
            ' of the response, and nothing here compares it with ulIndex.
            ulTransducerSelectionIndex = CType(results(1),ULong)
            ' The name arrives as a Byte array, not text, and this client does not convert it.
            ' DataBaseAddTransducer takes the name as a String, so reading and writing use
            ' different forms.
            pcName = CType(results(2),Byte())
            ulCalibrationStatus = CType(results(3),ULong)
            ulCalibratedChannels = CType(results(4),ULong)
            ' ulType, ulFrequency and ulImpedance arrive as raw ULongs. The client maps none of
            ' them to units or named values, so whatever the service sends reaches the caller
            ' unchanged.
            ulType = CType(results(5),ULong)
            ulFrequency = CType(results(6),ULong)
            ulImpedance = CType(results(7),ULong)
            ' The three Double outputs occupy the last positions, 8 to 10, after the seven integer
            ' or byte outputs.
            dVeff = CType(results(8),Double)
            dSensibility = CType(results(9),Double)
            dRange = CType(results(10),Double)
            ' If any cast above throws InvalidCastException, this line is never reached. Outputs
            ' already assigned keep their new values, and later ones keep the caller's old values.
            ' Example: a bad part at index 5 leaves ulTransducerSelectionIndex, pcName,
            ' ulCalibrationStatus and ulCalibratedChannels updated, while ulType through dRange
            ' stay as they were passed in.
            Return CType(results(0),DefaultResponse)
        End Function
        
        ''' <summary>
        ''' Example: TransducerGetTypeInformationAsync(0) and then
        ''' TransducerGetTypeInformationAsync(1), started before the first completes, fail on the
        ''' second call even though the indices differ. The key is the state, Nothing in both calls,
        ''' not the inputs.
        ''' </summary>
        Public Overloads Sub TransducerGetTypeInformationAsync(ByVal ulIndex As ULong)
            Me.TransducerGetTypeInformationAsync(ulIndex, Nothing)
        End Sub
        
        ''' <summary>
        ''' The parts array built here must list the same values in the same order as the blocking
        ''' function's array. InvokeAsync serializes it against that function's method description.
        ''' </summary>
        Public Overloads Sub TransducerGetTypeInformationAsync(ByVal ulIndex As ULong, ByVal userState As Object)
            If (Me.TransducerGetTypeInformationOperationCompleted Is Nothing) Then
                Me.TransducerGetTypeInformationOperationCompleted = AddressOf Me.OnTransducerGetTypeInformationOperationCompleted
            End If
            ' The string is looked up among this class's methods that carry
            ' SoapRpcMethodAttribute, so it must name the blocking function exactly. If the
            ' blocking function is renamed and this string is not, the Async form breaks even
            ' though the blocking form may still work.
            Me.InvokeAsync("TransducerGetTypeInformation", New Object() {ulIndex}, Me.TransducerGetTypeInformationOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The parameter is Object because SendOrPostCallback takes a single Object. The CType
        ''' inside relies on the base handing over InvokeCompletedEventArgs and would throw
        ''' InvalidCastException for anything else.
        ''' </summary>
        Private Sub OnTransducerGetTypeInformationOperationCompleted(ByVal arg As Object)
            If (Not (Me.TransducerGetTypeInformationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransducerGetTypeInformationCompleted(Me, New TransducerGetTypeInformationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the calls that return DefaultResponse, this family returns an Integer status from
        ''' results(0), with syserrno in results(1) as the only output.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function TransducerInitAndStartAutoRefresh(ByVal ulTransducerSelection As ULong, ByVal ulChannelMask As ULong, ByVal ulAverageMode As ULong, ByVal ulAverageValue As ULong, ByVal ulTriggerMask As ULong, ByVal ulTriggerMode As ULong, ByVal ulHardwareTriggerEdge As ULong, ByVal ulHardwareTriggerCount As ULong, ByVal ulByTriggerNbrOfSeqToAcquire As ULong, ByVal ulDataFormat As ULong, ByVal ulOption1 As ULong, ByVal ulOption2 As ULong, ByVal ulOption3 As ULong, ByVal ulOption4 As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Fourteen ULong inputs are sent in parameter order. They all share one type, so
            ' swapping two arguments at a call site, for example ulTriggerMask and ulTriggerMode,
            ' compiles and is sent without any error on this side.
            Dim results() As Object = Me.Invoke("TransducerInitAndStartAutoRefresh", New Object() {ulTransducerSelection, ulChannelMask, ulAverageMode, ulAverageValue, ulTriggerMask, ulTriggerMode, ulHardwareTriggerEdge, ulHardwareTriggerCount, ulByTriggerNbrOfSeqToAcquire, ulDataFormat, ulOption1, ulOption2, ulOption3, ulOption4})
            ' syserrno is assigned from the response whatever the status holds, so the two values
            ' should be read as a pair after every call.
            syserrno = CType(results(1),Integer)
            ' The status is passed back as received. This client gives no meaning to any value, so
            ' the caller must decide which values mean success.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' The arguments are forwarded by position. A parameter added to one overload must be added
        ''' at the same place in the other. Otherwise values shift into neighbouring ULong
        ''' parameters without a compile error.
        ''' </summary>
        Public Overloads Sub TransducerInitAndStartAutoRefreshAsync(ByVal ulTransducerSelection As ULong, ByVal ulChannelMask As ULong, ByVal ulAverageMode As ULong, ByVal ulAverageValue As ULong, ByVal ulTriggerMask As ULong, ByVal ulTriggerMode As ULong, ByVal ulHardwareTriggerEdge As ULong, ByVal ulHardwareTriggerCount As ULong, ByVal ulByTriggerNbrOfSeqToAcquire As ULong, ByVal ulDataFormat As ULong, ByVal ulOption1 As ULong, ByVal ulOption2 As ULong, ByVal ulOption3 As ULong, ByVal ulOption4 As ULong)
            Me.TransducerInitAndStartAutoRefreshAsync(ulTransducerSelection, ulChannelMask, ulAverageMode, ulAverageValue, ulTriggerMask, ulTriggerMode, ulHardwareTriggerEdge, ulHardwareTriggerCount, ulByTriggerNbrOfSeqToAcquire, ulDataFormat, ulOption1, ulOption2, ulOption3, ulOption4, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is not placed in the parts array, so it never reaches the service. It only
        ''' keys the pending call and comes back in the Completed args.
        ''' </summary>
        Public Overloads Sub TransducerInitAndStartAutoRefreshAsync(ByVal ulTransducerSelection As ULong, ByVal ulChannelMask As ULong, ByVal ulAverageMode As ULong, ByVal ulAverageValue As ULong, ByVal ulTriggerMask As ULong, ByVal ulTriggerMode As ULong, ByVal ulHardwareTriggerEdge As ULong, ByVal ulHardwareTriggerCount As ULong, ByVal ulByTriggerNbrOfSeqToAcquire As ULong, ByVal ulDataFormat As ULong, ByVal ulOption1 As ULong, ByVal ulOption2 As ULong, ByVal ulOption3 As ULong, ByVal ulOption4 As ULong, ByVal userState As Object)
            If (Me.TransducerInitAndStartAutoRefreshOperationCompleted Is Nothing) Then
                Me.TransducerInitAndStartAutoRefreshOperationCompleted = AddressOf Me.OnTransducerInitAndStartAutoRefreshOperationCompleted
            End If
            ' This array repeats the blocking function's array part for part. The two lists must
            ' stay identical whenever either one is edited.
            Me.InvokeAsync("TransducerInitAndStartAutoRefresh", New Object() {ulTransducerSelection, ulChannelMask, ulAverageMode, ulAverageValue, ulTriggerMask, ulTriggerMode, ulHardwareTriggerEdge, ulHardwareTriggerCount, ulByTriggerNbrOfSeqToAcquire, ulDataFormat, ulOption1, ulOption2, ulOption3, ulOption4}, Me.TransducerInitAndStartAutoRefreshOperationCompleted, userState)
        End Sub
        
        Private Sub OnTransducerInitAndStartAutoRefreshOperationCompleted(ByVal arg As Object)
            If (Not (Me.TransducerInitAndStartAutoRefreshCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Async overloads have no ByRef syserrno. The args object is therefore the
                ' only place an asynchronous caller can read the status and syserrno.
                RaiseEvent TransducerInitAndStartAutoRefreshCompleted(Me, New TransducerInitAndStartAutoRefreshCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns DefaultResponse together with an array of values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function TransducerGetAutoRefreshValues(ByRef ulValue() As ULong) As <System.Xml.Serialization.SoapElementAttribute("sResponse")> DefaultResponse
            Dim results() As Object = Me.Invoke("TransducerGetAutoRefreshValues", New Object(-1) {})
            ' The ByRef array is replaced, not filled. A buffer passed in is discarded, and its
            ' length need not match the response.
            ulValue = CType(results(1),ULong())
            ' If the array part is missing, CType gives Nothing for ulValue rather than an empty
            ' array. A caller that reads ulValue.Length must test for Nothing first, unlike the
            ' scalar outputs, which fall back to 0.
            Return CType(results(0),DefaultResponse)
        End Function
        
        ''' <summary>
        ''' The parameterless overload uses the shared Nothing key. A polling loop that starts this
        ''' call on a timer before the previous call finishes gets the duplicate-state error unless
        ''' it passes a new object each time.
        ''' </summary>
        Public Overloads Sub TransducerGetAutoRefreshValuesAsync()
            Me.TransducerGetAutoRefreshValuesAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Passing a new object as state on each call keeps overlapping requests apart, and lets
        ''' CancelAsync target one pending request without touching the others.
        ''' </summary>
        Public Overloads Sub TransducerGetAutoRefreshValuesAsync(ByVal userState As Object)
            If (Me.TransducerGetAutoRefreshValuesOperationCompleted Is Nothing) Then
                Me.TransducerGetAutoRefreshValuesOperationCompleted = AddressOf Me.OnTransducerGetAutoRefreshValuesOperationCompleted
            End If
            Me.InvokeAsync("TransducerGetAutoRefreshValues", New Object(-1) {}, Me.TransducerGetAutoRefreshValuesOperationCompleted, userState)
        End Sub
        
        Private Sub OnTransducerGetAutoRefreshValuesOperationCompleted(ByVal arg As Object)
            If (Not (Me.TransducerGetAutoRefreshValuesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransducerGetAutoRefreshValuesCompleted(Me, New TransducerGetAutoRefreshValuesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The timestamp arrives as two separate parts, low at index 3 and high at index 4. Any
        ''' combination of the two is left to the caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function TransducerGetAllAutoRefreshValues(ByRef ulAutoRefreshCounter As ULong, ByRef ulTransducersValue() As ULong, ByRef ulTimeStampLow As ULong, ByRef ulTimeStampHigh As ULong, ByRef ulIncCounter As ULong, ByRef ulExternalTemperature As ULong) As <System.Xml.Serialization.SoapElementAttribute("sResponse")> DefaultResponse
            ' All six outputs come back from one request, so they describe the same response.
            ' Separate calls to IncCounterRead32BitValue and ExternalTemperatureRead are each
            ' answered at their own moment.
            Dim results() As Object = Me.Invoke("TransducerGetAllAutoRefreshValues", New Object(-1) {})
            ulAutoRefreshCounter = CType(results(1),ULong)
            ' This is the only array output. Reading a scalar index here would throw
            ' InvalidCastException, because a boxed ULong cannot become ULong(). A swap among the
            ' scalar parts, by contrast, goes unnoticed.
            ulTransducersValue = CType(results(2),ULong())
            ulTimeStampLow = CType(results(3),ULong)
            ulTimeStampHigh = CType(results(4),ULong)
            ' ulIncCounter and ulExternalTemperature share the single timestamp pair at indices 3
            ' and 4. This response has no separate timestamp for each value.
            ulIncCounter = CType(results(5),ULong)
            ulExternalTemperature = CType(results(6),ULong)
            Return CType(results(0),DefaultResponse)
        End Function
        
        Public Overloads Sub TransducerGetAllAutoRefreshValuesAsync()
            Me.TransducerGetAllAutoRefreshValuesAsync(Nothing)
        End Sub
        
        Public Overloads Sub TransducerGetAllAutoRefreshValuesAsync(ByVal userState As Object)
            If (Me.TransducerGetAllAutoRefreshValuesOperationCompleted Is Nothing) Then
                Me.TransducerGetAllAutoRefreshValuesOperationCompleted = AddressOf Me.OnTransducerGetAllAutoRefreshValuesOperationCompleted
            End If
            Me.InvokeAsync("TransducerGetAllAutoRefreshValues", New Object(-1) {}, Me.TransducerGetAllAutoRefreshValuesOperationCompleted, userState)
        End Sub
        
        Private Sub OnTransducerGetAllAutoRefreshValuesOperationCompleted(ByVal arg As Object)
            If (Not (Me.TransducerGetAllAutoRefreshValuesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransducerGetAllAutoRefreshValuesCompleted(Me, New TransducerGetAllAutoRefreshValuesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no inputs. The Integer status and syserrno are the only result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function TransducerStopAndReleaseAutoRefresh(ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' An empty parts array is sent, as in the value getters. The client does not track
            ' whether auto refresh was started, so this request goes out even if no
            ' TransducerInitAndStartAutoRefresh call came first.
            Dim results() As Object = Me.Invoke("TransducerStopAndReleaseAutoRefresh", New Object(-1) {})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' A start and a stop of auto refresh can both be pending at once if they have distinct
        ''' states. The client puts no order between them, so a caller that needs the stop to follow
        ''' the start must wait for the start's Completed event first.
        ''' </summary>
        Public Overloads Sub TransducerStopAndReleaseAutoRefreshAsync()
            Me.TransducerStopAndReleaseAutoRefreshAsync(Nothing)
        End Sub
        
        Public Overloads Sub TransducerStopAndReleaseAutoRefreshAsync(ByVal userState As Object)
            If (Me.TransducerStopAndReleaseAutoRefreshOperationCompleted Is Nothing) Then
                Me.TransducerStopAndReleaseAutoRefreshOperationCompleted = AddressOf Me.OnTransducerStopAndReleaseAutoRefreshOperationCompleted
            End If
            Me.InvokeAsync("TransducerStopAndReleaseAutoRefresh", New Object(-1) {}, Me.TransducerStopAndReleaseAutoRefreshOperationCompleted, userState)
        End Sub
        
        Private Sub OnTransducerStopAndReleaseAutoRefreshOperationCompleted(ByVal arg As Object)
            If (Not (Me.TransducerStopAndReleaseAutoRefreshCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransducerStopAndReleaseAutoRefreshCompleted(Me, New TransducerStopAndReleaseAutoRefreshCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' pulChannelList is sent as the third part exactly as given. ulNbrOfChannel travels as a
        ''' separate part, and nothing on this side checks that the two agree.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function TransducerInitAndStartSequence(ByVal ulTransducerSelection As ULong, ByVal ulNbrOfChannel As ULong, ByVal pulChannelList As unsignedLong8FixedArray, ByVal ulNbrOfSequence As ULong, ByVal ulNbrMaxSequenceToTransfer As ULong, ByVal ulDelayMode As ULong, ByVal ulDelayTimeUnit As ULong, ByVal ulDelayValue As ULong, ByVal ulTriggerMask As ULong, ByVal ulTriggerMode As ULong, ByVal ulHardwareTriggerEdge As ULong, ByVal ulHardwareTriggerCount As ULong, ByVal ulByTriggerNbrOfSeqToAcquire As ULong, ByVal ulDataFormat As ULong, ByVal ulOption1 As ULong, ByVal ulOption2 As ULong, ByVal ulOption3 As ULong, ByVal ulOption4 As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Eighteen parts are sent: seventeen ULongs, with pulChannelList third. The last ten
            ' parameters have the same names, in the same order, as the last ten of
            ' TransducerInitAndStartAutoRefresh, so both calls expect those values in matching
            ' positions.
            Dim results() As Object = Me.Invoke("TransducerInitAndStartSequence", New Object() {ulTransducerSelection, ulNbrOfChannel, pulChannelList, ulNbrOfSequence, ulNbrMaxSequenceToTransfer, ulDelayMode, ulDelayTimeUnit, ulDelayValue, ulTriggerMask, ulTriggerMode, ulHardwareTriggerEdge, ulHardwareTriggerCount, ulByTriggerNbrOfSeqToAcquire, ulDataFormat, ulOption1, ulOption2, ulOption3, ulOption4})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' This overload forwards by position like the other short overloads. With eighteen inputs
        ''' a misplaced argument is easy to write, and among them only pulChannelList has a distinct
        ''' type.
        ''' </summary>
        Public Overloads Sub TransducerInitAndStartSequenceAsync(ByVal ulTransducerSelection As ULong, ByVal ulNbrOfChannel As ULong, ByVal pulChannelList As unsignedLong8FixedArray, ByVal ulNbrOfSequence As ULong, ByVal ulNbrMaxSequenceToTransfer As ULong, ByVal ulDelayMode As ULong, ByVal ulDelayTimeUnit As ULong, ByVal ulDelayValue As ULong, ByVal ulTriggerMask As ULong, ByVal ulTriggerMode As ULong, ByVal ulHardwareTriggerEdge As ULong, ByVal ulHardwareTriggerCount As ULong, ByVal ulByTriggerNbrOfSeqToAcquire As ULong, ByVal ulDataFormat As ULong, ByVal ulOption1 As ULong, ByVal ulOption2 As ULong, ByVal ulOption3 As ULong, ByVal ulOption4 As ULong)
            Me.TransducerInitAndStartSequenceAsync(ulTransducerSelection, ulNbrOfChannel, pulChannelList, ulNbrOfSequence, ulNbrMaxSequenceToTransfer, ulDelayMode, ulDelayTimeUnit, ulDelayValue, ulTriggerMask, ulTriggerMode, ulHardwareTriggerEdge, ulHardwareTriggerCount, ulByTriggerNbrOfSeqToAcquire, ulDataFormat, ulOption1, ulOption2, ulOption3, ulOption4, Nothing)
        End Sub
        
        Public Overloads Sub TransducerInitAndStartSequenceAsync(ByVal ulTransducerSelection As ULong, ByVal ulNbrOfChannel As ULong, ByVal pulChannelList As unsignedLong8FixedArray, ByVal ulNbrOfSequence As ULong, ByVal ulNbrMaxSequenceToTransfer As ULong, ByVal ulDelayMode As ULong, ByVal ulDelayTimeUnit As ULong, ByVal ulDelayValue As ULong, ByVal ulTriggerMask As ULong, ByVal ulTriggerMode As ULong, ByVal ulHardwareTriggerEdge As ULong, ByVal ulHardwareTriggerCount As ULong, ByVal ulByTriggerNbrOfSeqToAcquire As ULong, ByVal ulDataFormat As ULong, ByVal ulOption1 As ULong, ByVal ulOption2 As ULong, ByVal ulOption3 As ULong, ByVal ulOption4 As ULong, ByVal userState As Object)
            If (Me.TransducerInitAndStartSequenceOperationCompleted Is Nothing) Then
                Me.TransducerInitAndStartSequenceOperationCompleted = AddressOf Me.OnTransducerInitAndStartSequenceOperationCompleted
            End If
            ' The sequence start has its own delegate field and event. Its completion never
            ' reaches a handler of TransducerInitAndStartAutoRefreshCompleted, even when both
            ' starts are pending.
            Me.InvokeAsync("TransducerInitAndStartSequence", New Object() {ulTransducerSelection, ulNbrOfChannel, pulChannelList, ulNbrOfSequence, ulNbrMaxSequenceToTransfer, ulDelayMode, ulDelayTimeUnit, ulDelayValue, ulTriggerMask, ulTriggerMode, ulHardwareTriggerEdge, ulHardwareTriggerCount, ulByTriggerNbrOfSeqToAcquire, ulDataFormat, ulOption1, ulOption2, ulOption3, ulOption4}, Me.TransducerInitAndStartSequenceOperationCompleted, userState)
        End Sub
        
        Private Sub OnTransducerInitAndStartSequenceOperationCompleted(ByVal arg As Object)
            If (Not (Me.TransducerInitAndStartSequenceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransducerInitAndStartSequenceCompleted(Me, New TransducerInitAndStartSequenceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as TransducerStopAndReleaseAutoRefresh: no inputs, then status and syserrno.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function TransducerStopAndReleaseSequence(ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' The client keeps no link between this call and TransducerInitAndStartSequence. The
            ' request goes out whether or not a sequence was started from this client.
            Dim results() As Object = Me.Invoke("TransducerStopAndReleaseSequence", New Object(-1) {})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub TransducerStopAndReleaseSequenceAsync()
            Me.TransducerStopAndReleaseSequenceAsync(Nothing)
        End Sub
        
        Public Overloads Sub TransducerStopAndReleaseSequenceAsync(ByVal userState As Object)
            If (Me.TransducerStopAndReleaseSequenceOperationCompleted Is Nothing) Then
                Me.TransducerStopAndReleaseSequenceOperationCompleted = AddressOf Me.OnTransducerStopAndReleaseSequenceOperationCompleted
            End If
            Me.InvokeAsync("TransducerStopAndReleaseSequence", New Object(-1) {}, Me.TransducerStopAndReleaseSequenceOperationCompleted, userState)
        End Sub
        
        Private Sub OnTransducerStopAndReleaseSequenceOperationCompleted(ByVal arg As Object)
            If (Not (Me.TransducerStopAndReleaseSequenceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransducerStopAndReleaseSequenceCompleted(Me, New TransducerStopAndReleaseSequenceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No inputs. Only a status and syserrno come back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function TransducerInitPrimaryConnectionTest(ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' This call returns the Integer status form, while TransducerTestPrimaryConnection
            ' returns the DefaultResponse form. Code that handles the results of both must deal
            ' with these two shapes separately.
            Dim results() As Object = Me.Invoke("TransducerInitPrimaryConnectionTest", New Object(-1) {})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub TransducerInitPrimaryConnectionTestAsync()
            Me.TransducerInitPrimaryConnectionTestAsync(Nothing)
        End Sub
        
        Public Overloads Sub TransducerInitPrimaryConnectionTestAsync(ByVal userState As Object)
            If (Me.TransducerInitPrimaryConnectionTestOperationCompleted Is Nothing) Then
                Me.TransducerInitPrimaryConnectionTestOperationCompleted = AddressOf Me.OnTransducerInitPrimaryConnectionTestOperationCompleted
            End If
            Me.InvokeAsync("TransducerInitPrimaryConnectionTest", New Object(-1) {}, Me.TransducerInitPrimaryConnectionTestOperationCompleted, userState)
        End Sub
        
        Private Sub OnTransducerInitPrimaryConnectionTestOperationCompleted(ByVal arg As Object)
            If (Not (Me.TransducerInitPrimaryConnectionTestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransducerInitPrimaryConnectionTestCompleted(Me, New TransducerInitPrimaryConnectionTestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One ULong output in results(1) alongside the DefaultResponse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function TransducerTestPrimaryConnection(ByRef ulValue As ULong) As <System.Xml.Serialization.SoapElementAttribute("sResponse")> DefaultResponse
            Dim results() As Object = Me.Invoke("TransducerTestPrimaryConnection", New Object(-1) {})
            ' The ULong result is passed on without interpretation. The client gives no meaning to
            ' 0 or to any other value.
            ulValue = CType(results(1),ULong)
            Return CType(results(0),DefaultResponse)
        End Function
        
        ''' <summary>
        ''' Both overloads end in the overload that takes a state, so the delegate is created only
        ''' there. Calling the parameterless overload first still binds it.
        ''' </summary>
        Public Overloads Sub TransducerTestPrimaryConnectionAsync()
            Me.TransducerTestPrimaryConnectionAsync(Nothing)
        End Sub
        
        Public Overloads Sub TransducerTestPrimaryConnectionAsync(ByVal userState As Object)
            If (Me.TransducerTestPrimaryConnectionOperationCompleted Is Nothing) Then
                Me.TransducerTestPrimaryConnectionOperationCompleted = AddressOf Me.OnTransducerTestPrimaryConnectionOperationCompleted
            End If
            Me.InvokeAsync("TransducerTestPrimaryConnection", New Object(-1) {}, Me.TransducerTestPrimaryConnectionOperationCompleted, userState)
        End Sub
        
        Private Sub OnTransducerTestPrimaryConnectionOperationCompleted(ByVal arg As Object)
            If (Not (Me.TransducerTestPrimaryConnectionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransducerTestPrimaryConnectionCompleted(Me, New TransducerTestPrimaryConnectionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as TransducerTestPrimaryConnection: no inputs and a single ULong output.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function TransducerTestPrimaryShortCircuit(ByRef ulValue As ULong) As <System.Xml.Serialization.SoapElementAttribute("sResponse")> DefaultResponse
            Dim results() As Object = Me.Invoke("TransducerTestPrimaryShortCircuit", New Object(-1) {})
            ' This output uses the same index as in TransducerTestPrimaryConnection. If a caller
            ' passes one variable to both calls, the second call replaces the first result.
            ulValue = CType(results(1),ULong)
            Return CType(results(0),DefaultResponse)
        End Function
        
        Public Overloads Sub TransducerTestPrimaryShortCircuitAsync()
            Me.TransducerTestPrimaryShortCircuitAsync(Nothing)
        End Sub
        
        Public Overloads Sub TransducerTestPrimaryShortCircuitAsync(ByVal userState As Object)
            If (Me.TransducerTestPrimaryShortCircuitOperationCompleted Is Nothing) Then
                Me.TransducerTestPrimaryShortCircuitOperationCompleted = AddressOf Me.OnTransducerTestPrimaryShortCircuitOperationCompleted
            End If
            Me.InvokeAsync("TransducerTestPrimaryShortCircuit", New Object(-1) {}, Me.TransducerTestPrimaryShortCircuitOperationCompleted, userState)
        End Sub
        
        Private Sub OnTransducerTestPrimaryShortCircuitOperationCompleted(ByVal arg As Object)
            If (Not (Me.TransducerTestPrimaryShortCircuitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransducerTestPrimaryShortCircuitCompleted(Me, New TransducerTestPrimaryShortCircuitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No inputs and a single ULong output. The status comes back as DefaultResponse, not as an
        ''' Integer with syserrno.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function TransducerRearmPrimary(ByRef ulValue As ULong) As <System.Xml.Serialization.SoapElementAttribute("sResponse")> DefaultResponse
            Dim results() As Object = Me.Invoke("TransducerRearmPrimary", New Object(-1) {})
            ulValue = CType(results(1),ULong)
            Return CType(results(0),DefaultResponse)
        End Function
        
        ''' <summary>
        ''' Rearm takes no inputs. To overlap it with another pending call, such as a primary test,
        ''' use the overload that takes a state and pass a distinct object.
        ''' </summary>
        Public Overloads Sub TransducerRearmPrimaryAsync()
            Me.TransducerRearmPrimaryAsync(Nothing)
        End Sub
        
        Public Overloads Sub TransducerRearmPrimaryAsync(ByVal userState As Object)
            If (Me.TransducerRearmPrimaryOperationCompleted Is Nothing) Then
                Me.TransducerRearmPrimaryOperationCompleted = AddressOf Me.OnTransducerRearmPrimaryOperationCompleted
            End If
            Me.InvokeAsync("TransducerRearmPrimary", New Object(-1) {}, Me.TransducerRearmPrimaryOperationCompleted, userState)
        End Sub
        
        Private Sub OnTransducerRearmPrimaryOperationCompleted(ByVal arg As Object)
            If (Not (Me.TransducerRearmPrimaryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransducerRearmPrimaryCompleted(Me, New TransducerRearmPrimaryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ulChannel is the only input. A single ULong output comes back in results(1).
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function TransducerTestSecondaryConnection(ByVal ulChannel As ULong, ByRef ulValue As ULong) As <System.Xml.Serialization.SoapElementAttribute("sResponse")> DefaultResponse
            ' ulChannel goes out unchecked. A channel the service rejects shows up only as a SOAP
            ' fault, which Invoke throws, or in the returned DefaultResponse and ulValue.
            Dim results() As Object = Me.Invoke("TransducerTestSecondaryConnection", New Object() {ulChannel})
            ulValue = CType(results(1),ULong)
            Return CType(results(0),DefaultResponse)
        End Function
        
        Public Overloads Sub TransducerTestSecondaryConnectionAsync(ByVal ulChannel As ULong)
            Me.TransducerTestSecondaryConnectionAsync(ulChannel, Nothing)
        End Sub
        
        Public Overloads Sub TransducerTestSecondaryConnectionAsync(ByVal ulChannel As ULong, ByVal userState As Object)
            If (Me.TransducerTestSecondaryConnectionOperationCompleted Is Nothing) Then
                Me.TransducerTestSecondaryConnectionOperationCompleted = AddressOf Me.OnTransducerTestSecondaryConnectionOperationCompleted
            End If
            Me.InvokeAsync("TransducerTestSecondaryConnection", New Object() {ulChannel}, Me.TransducerTestSecondaryConnectionOperationCompleted, userState)
        End Sub
        
        Private Sub OnTransducerTestSecondaryConnectionOperationCompleted(ByVal arg As Object)
            If (Not (Me.TransducerTestSecondaryConnectionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransducerTestSecondaryConnectionCompleted(Me, New TransducerTestSecondaryConnectionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as TransducerTestSecondaryConnection, with ulChannel as the only input.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function TransducerTestSecondaryShortCircuit(ByVal ulChannel As ULong, ByRef ulValue As ULong) As <System.Xml.Serialization.SoapElementAttribute("sResponse")> DefaultResponse
            ' This uses the same ulChannel input as the secondary connection test. Running both
            ' tests for one channel asynchronously at once needs two distinct states.
            Dim results() As Object = Me.Invoke("TransducerTestSecondaryShortCircuit", New Object() {ulChannel})
            ulValue = CType(results(1),ULong)
            Return CType(results(0),DefaultResponse)
        End Function
        
        Public Overloads Sub TransducerTestSecondaryShortCircuitAsync(ByVal ulChannel As ULong)
            Me.TransducerTestSecondaryShortCircuitAsync(ulChannel, Nothing)
        End Sub
        
        Public Overloads Sub TransducerTestSecondaryShortCircuitAsync(ByVal ulChannel As ULong, ByVal userState As Object)
            If (Me.TransducerTestSecondaryShortCircuitOperationCompleted Is Nothing) Then
                Me.TransducerTestSecondaryShortCircuitOperationCompleted = AddressOf Me.OnTransducerTestSecondaryShortCircuitOperationCompleted
            End If
            Me.InvokeAsync("TransducerTestSecondaryShortCircuit", New Object() {ulChannel}, Me.TransducerTestSecondaryShortCircuitOperationCompleted, userState)
        End Sub
        
        Private Sub OnTransducerTestSecondaryShortCircuitOperationCompleted(ByVal arg As Object)
            If (Not (Me.TransducerTestSecondaryShortCircuitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransducerTestSecondaryShortCircuitCompleted(Me, New TransducerTestSecondaryShortCircuitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Six ULong inputs are sent, and the Integer status and syserrno come back. The optional
        ''' parameters here are named ulOption01 to ulOption04, with two digits, unlike ulOption1 to
        ''' ulOption4 in the transducer start calls, so a text search for one form misses the other.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function IncCounterInit(ByVal ulCounterMode As ULong, ByVal ulCounterOption As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong, ByVal ulOption03 As ULong, ByVal ulOption04 As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' The parts go out in the order mode, option, then the four extra options. They are
            ' all ULong, so argument order at the call site is the only safeguard.
            Dim results() As Object = Me.Invoke("IncCounterInit", New Object() {ulCounterMode, ulCounterOption, ulOption01, ulOption02, ulOption03, ulOption04})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub IncCounterInitAsync(ByVal ulCounterMode As ULong, ByVal ulCounterOption As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong, ByVal ulOption03 As ULong, ByVal ulOption04 As ULong)
            Me.IncCounterInitAsync(ulCounterMode, ulCounterOption, ulOption01, ulOption02, ulOption03, ulOption04, Nothing)
        End Sub
        
        ''' <summary>
        ''' Six inputs plus the state are passed. Only the first six enter the parts array.
        ''' </summary>
        Public Overloads Sub IncCounterInitAsync(ByVal ulCounterMode As ULong, ByVal ulCounterOption As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong, ByVal ulOption03 As ULong, ByVal ulOption04 As ULong, ByVal userState As Object)
            If (Me.IncCounterInitOperationCompleted Is Nothing) Then
                Me.IncCounterInitOperationCompleted = AddressOf Me.OnIncCounterInitOperationCompleted
            End If
            Me.InvokeAsync("IncCounterInit", New Object() {ulCounterMode, ulCounterOption, ulOption01, ulOption02, ulOption03, ulOption04}, Me.IncCounterInitOperationCompleted, userState)
        End Sub
        
        Private Sub OnIncCounterInitOperationCompleted(ByVal arg As Object)
            If (Not (Me.IncCounterInitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IncCounterInitCompleted(Me, New IncCounterInitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This pairs by name with IncCounterInit, but the client records nothing between the two.
        ''' A release is sent even if this client made no init.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function IncCounterRelease(ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' No inputs. Only status and syserrno.
            Dim results() As Object = Me.Invoke("IncCounterRelease", New Object(-1) {})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub IncCounterReleaseAsync()
            Me.IncCounterReleaseAsync(Nothing)
        End Sub
        
        Public Overloads Sub IncCounterReleaseAsync(ByVal userState As Object)
            If (Me.IncCounterReleaseOperationCompleted Is Nothing) Then
                Me.IncCounterReleaseOperationCompleted = AddressOf Me.OnIncCounterReleaseOperationCompleted
            End If
            Me.InvokeAsync("IncCounterRelease", New Object(-1) {}, Me.IncCounterReleaseOperationCompleted, userState)
        End Sub
        
        Private Sub OnIncCounterReleaseOperationCompleted(ByVal arg As Object)
            If (Not (Me.IncCounterReleaseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IncCounterReleaseCompleted(Me, New IncCounterReleaseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three outputs follow the DefaultResponse: the value, then the timestamp.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function IncCounterRead32BitValue(ByRef ulValue As ULong, ByRef ulTimeStampLow As ULong, ByRef ulTimeStampHigh As ULong) As <System.Xml.Serialization.SoapElementAttribute("sResponse")> DefaultResponse
            Dim results() As Object = Me.Invoke("IncCounterRead32BitValue", New Object(-1) {})
            ' ulValue is a ULong although the operation name mentions 32 bits. The client neither
            ' masks nor checks it, so the full value received is passed on.
            ulValue = CType(results(1),ULong)
            ' In this response the low part comes before the high part, at index 2 and index 3.
            ' ExternalTemperatureRead uses the opposite order, so the two must not be aligned to
            ' each other.
            ulTimeStampLow = CType(results(2),ULong)
            ulTimeStampHigh = CType(results(3),ULong)
            Return CType(results(0),DefaultResponse)
        End Function
        
        Public Overloads Sub IncCounterRead32BitValueAsync()
            Me.IncCounterRead32BitValueAsync(Nothing)
        End Sub
        
        Public Overloads Sub IncCounterRead32BitValueAsync(ByVal userState As Object)
            If (Me.IncCounterRead32BitValueOperationCompleted Is Nothing) Then
                Me.IncCounterRead32BitValueOperationCompleted = AddressOf Me.OnIncCounterRead32BitValueOperationCompleted
            End If
            Me.InvokeAsync("IncCounterRead32BitValue", New Object(-1) {}, Me.IncCounterRead32BitValueOperationCompleted, userState)
        End Sub
        
        Private Sub OnIncCounterRead32BitValueOperationCompleted(ByVal arg As Object)
            If (Not (Me.IncCounterRead32BitValueCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IncCounterRead32BitValueCompleted(Me, New IncCounterRead32BitValueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The value is a ULong. No range check happens on this side, and any ULong up to
        ''' 18446744073709551615 is serialized as given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function IncCounterWrite32BitValue(ByVal ulCounterValue As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' The counter value is boxed as a ULong, so the request types it as an unsigned 64-bit
            ' value whatever the operation name says. Example: 4294967296, one above the 32-bit
            ' maximum, goes out unchanged.
            Dim results() As Object = Me.Invoke("IncCounterWrite32BitValue", New Object() {ulCounterValue})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub IncCounterWrite32BitValueAsync(ByVal ulCounterValue As ULong)
            Me.IncCounterWrite32BitValueAsync(ulCounterValue, Nothing)
        End Sub
        
        Public Overloads Sub IncCounterWrite32BitValueAsync(ByVal ulCounterValue As ULong, ByVal userState As Object)
            If (Me.IncCounterWrite32BitValueOperationCompleted Is Nothing) Then
                Me.IncCounterWrite32BitValueOperationCompleted = AddressOf Me.OnIncCounterWrite32BitValueOperationCompleted
            End If
            Me.InvokeAsync("IncCounterWrite32BitValue", New Object() {ulCounterValue}, Me.IncCounterWrite32BitValueOperationCompleted, userState)
        End Sub
        
        Private Sub OnIncCounterWrite32BitValueOperationCompleted(ByVal arg As Object)
            If (Not (Me.IncCounterWrite32BitValueCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IncCounterWrite32BitValueCompleted(Me, New IncCounterWrite32BitValueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No inputs. Only status and syserrno.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function IncCounterClear(ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' This call differs from IncCounterRelease only in the operation name string. Because
            ' Invoke picks the method description by that string, a wrong string that names
            ' another existing method would quietly send that other operation.
            Dim results() As Object = Me.Invoke("IncCounterClear", New Object(-1) {})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub IncCounterClearAsync()
            Me.IncCounterClearAsync(Nothing)
        End Sub
        
        Public Overloads Sub IncCounterClearAsync(ByVal userState As Object)
            If (Me.IncCounterClearOperationCompleted Is Nothing) Then
                Me.IncCounterClearOperationCompleted = AddressOf Me.OnIncCounterClearOperationCompleted
            End If
            Me.InvokeAsync("IncCounterClear", New Object(-1) {}, Me.IncCounterClearOperationCompleted, userState)
        End Sub
        
        Private Sub OnIncCounterClearOperationCompleted(ByVal arg As Object)
            If (Not (Me.IncCounterClearCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IncCounterClearCompleted(Me, New IncCounterClearCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Five ULong inputs are sent, with ulValue first. Here ulValue is an input, while every
        ''' other method in this class that has a ulValue parameter uses it as a ByRef output.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function IncCounterInitAndEnableCompareLogic(ByVal ulValue As ULong, ByVal ulMode As ULong, ByVal ulSynchroTrigger As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' The five parts go out in the order ulValue, ulMode, ulSynchroTrigger and the two
            ' options. None is checked locally before sending.
            Dim results() As Object = Me.Invoke("IncCounterInitAndEnableCompareLogic", New Object() {ulValue, ulMode, ulSynchroTrigger, ulOption01, ulOption02})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub IncCounterInitAndEnableCompareLogicAsync(ByVal ulValue As ULong, ByVal ulMode As ULong, ByVal ulSynchroTrigger As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong)
            Me.IncCounterInitAndEnableCompareLogicAsync(ulValue, ulMode, ulSynchroTrigger, ulOption01, ulOption02, Nothing)
        End Sub
        
        Public Overloads Sub IncCounterInitAndEnableCompareLogicAsync(ByVal ulValue As ULong, ByVal ulMode As ULong, ByVal ulSynchroTrigger As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong, ByVal userState As Object)
            If (Me.IncCounterInitAndEnableCompareLogicOperationCompleted Is Nothing) Then
                Me.IncCounterInitAndEnableCompareLogicOperationCompleted = AddressOf Me.OnIncCounterInitAndEnableCompareLogicOperationCompleted
            End If
            Me.InvokeAsync("IncCounterInitAndEnableCompareLogic", New Object() {ulValue, ulMode, ulSynchroTrigger, ulOption01, ulOption02}, Me.IncCounterInitAndEnableCompareLogicOperationCompleted, userState)
        End Sub
        
        Private Sub OnIncCounterInitAndEnableCompareLogicOperationCompleted(ByVal arg As Object)
            If (Not (Me.IncCounterInitAndEnableCompareLogicCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IncCounterInitAndEnableCompareLogicCompleted(Me, New IncCounterInitAndEnableCompareLogicCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No inputs. Only status and syserrno.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function IncCounterDisableAndReleaseCompareLogic(ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Releasing the compare logic is separate from IncCounterRelease. The client does not
            ' send one as part of the other, so each must be called on its own.
            Dim results() As Object = Me.Invoke("IncCounterDisableAndReleaseCompareLogic", New Object(-1) {})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub IncCounterDisableAndReleaseCompareLogicAsync()
            Me.IncCounterDisableAndReleaseCompareLogicAsync(Nothing)
        End Sub
        
        Public Overloads Sub IncCounterDisableAndReleaseCompareLogicAsync(ByVal userState As Object)
            If (Me.IncCounterDisableAndReleaseCompareLogicOperationCompleted Is Nothing) Then
                Me.IncCounterDisableAndReleaseCompareLogicOperationCompleted = AddressOf Me.OnIncCounterDisableAndReleaseCompareLogicOperationCompleted
            End If
            Me.InvokeAsync("IncCounterDisableAndReleaseCompareLogic", New Object(-1) {}, Me.IncCounterDisableAndReleaseCompareLogicOperationCompleted, userState)
        End Sub
        
        Private Sub OnIncCounterDisableAndReleaseCompareLogicOperationCompleted(ByVal arg As Object)
            If (Not (Me.IncCounterDisableAndReleaseCompareLogicCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IncCounterDisableAndReleaseCompareLogicCompleted(Me, New IncCounterDisableAndReleaseCompareLogicCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Nine ULong inputs are sent, and status and syserrno come back. ulGainSelection here and
        ''' the one given to ExternalTemperatureGainCalibration are separate arguments. The client
        ''' stores neither, so each call must be passed its own value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function ExternalTemperatureInit(ByVal ulConnectedTempSensor As ULong, ByVal ulConvertMode As ULong, ByVal ulGainSelection As ULong, ByVal ulFrequencySelection As ULong, ByVal ulPowerSaveMode As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong, ByVal ulOption03 As ULong, ByVal ulOption04 As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            Dim results() As Object = Me.Invoke("ExternalTemperatureInit", New Object() {ulConnectedTempSensor, ulConvertMode, ulGainSelection, ulFrequencySelection, ulPowerSaveMode, ulOption01, ulOption02, ulOption03, ulOption04})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub ExternalTemperatureInitAsync(ByVal ulConnectedTempSensor As ULong, ByVal ulConvertMode As ULong, ByVal ulGainSelection As ULong, ByVal ulFrequencySelection As ULong, ByVal ulPowerSaveMode As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong, ByVal ulOption03 As ULong, ByVal ulOption04 As ULong)
            Me.ExternalTemperatureInitAsync(ulConnectedTempSensor, ulConvertMode, ulGainSelection, ulFrequencySelection, ulPowerSaveMode, ulOption01, ulOption02, ulOption03, ulOption04, Nothing)
        End Sub
        
        Public Overloads Sub ExternalTemperatureInitAsync(ByVal ulConnectedTempSensor As ULong, ByVal ulConvertMode As ULong, ByVal ulGainSelection As ULong, ByVal ulFrequencySelection As ULong, ByVal ulPowerSaveMode As ULong, ByVal ulOption01 As ULong, ByVal ulOption02 As ULong, ByVal ulOption03 As ULong, ByVal ulOption04 As ULong, ByVal userState As Object)
            If (Me.ExternalTemperatureInitOperationCompleted Is Nothing) Then
                Me.ExternalTemperatureInitOperationCompleted = AddressOf Me.OnExternalTemperatureInitOperationCompleted
            End If
            Me.InvokeAsync("ExternalTemperatureInit", New Object() {ulConnectedTempSensor, ulConvertMode, ulGainSelection, ulFrequencySelection, ulPowerSaveMode, ulOption01, ulOption02, ulOption03, ulOption04}, Me.ExternalTemperatureInitOperationCompleted, userState)
        End Sub
        
        Private Sub OnExternalTemperatureInitOperationCompleted(ByVal arg As Object)
            If (Not (Me.ExternalTemperatureInitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ExternalTemperatureInitCompleted(Me, New ExternalTemperatureInitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No inputs. Only status and syserrno.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function ExternalTemperatureRelease(ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' No inputs are sent, and only the Integer pair comes back. The client does not
            ' remember the earlier ExternalTemperatureInit settings, so nothing is undone locally.
            Dim results() As Object = Me.Invoke("ExternalTemperatureRelease", New Object(-1) {})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub ExternalTemperatureReleaseAsync()
            Me.ExternalTemperatureReleaseAsync(Nothing)
        End Sub
        
        Public Overloads Sub ExternalTemperatureReleaseAsync(ByVal userState As Object)
            If (Me.ExternalTemperatureReleaseOperationCompleted Is Nothing) Then
                Me.ExternalTemperatureReleaseOperationCompleted = AddressOf Me.OnExternalTemperatureReleaseOperationCompleted
            End If
            Me.InvokeAsync("ExternalTemperatureRelease", New Object(-1) {}, Me.ExternalTemperatureReleaseOperationCompleted, userState)
        End Sub
        
        Private Sub OnExternalTemperatureReleaseOperationCompleted(ByVal arg As Object)
            If (Not (Me.ExternalTemperatureReleaseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ExternalTemperatureReleaseCompleted(Me, New ExternalTemperatureReleaseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Outputs are value, timestamp high, timestamp low, in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function ExternalTemperatureRead(ByRef ulValue As ULong, ByRef ulTimeStampHigh As ULong, ByRef ulTimeStampLow As ULong) As <System.Xml.Serialization.SoapElementAttribute("sResponse")> DefaultResponse
            ' Unlike IncCounterRead32BitValue, the ByRef parameters here are declared high before
            ' low. A caller passing arguments by position must therefore swap them between the two
            ' methods.
            Dim results() As Object = Me.Invoke("ExternalTemperatureRead", New Object(-1) {})
            ulValue = CType(results(1),ULong)
            ' The high part is at index 2 and the low part at index 3, the reverse of
            ' IncCounterRead32BitValue. Each index must follow its own response.
            ulTimeStampHigh = CType(results(2),ULong)
            ulTimeStampLow = CType(results(3),ULong)
            Return CType(results(0),DefaultResponse)
        End Function
        
        Public Overloads Sub ExternalTemperatureReadAsync()
            Me.ExternalTemperatureReadAsync(Nothing)
        End Sub
        
        Public Overloads Sub ExternalTemperatureReadAsync(ByVal userState As Object)
            If (Me.ExternalTemperatureReadOperationCompleted Is Nothing) Then
                Me.ExternalTemperatureReadOperationCompleted = AddressOf Me.OnExternalTemperatureReadOperationCompleted
            End If
            Me.InvokeAsync("ExternalTemperatureRead", New Object(-1) {}, Me.ExternalTemperatureReadOperationCompleted, userState)
        End Sub
        
        Private Sub OnExternalTemperatureReadOperationCompleted(ByVal arg As Object)
            If (Not (Me.ExternalTemperatureReadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ExternalTemperatureReadCompleted(Me, New ExternalTemperatureReadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A ULong and a Double go out in that order. The Double is sent unrounded.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function ExternalTemperatureGainCalibration(ByVal ulGainSelection As ULong, ByVal dRefValue As Double, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' dRefValue is boxed as Double. Passing an Integer such as 25 widens to 25.0 before
            ' boxing, so the request still carries a Double part.
            Dim results() As Object = Me.Invoke("ExternalTemperatureGainCalibration", New Object() {ulGainSelection, dRefValue})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub ExternalTemperatureGainCalibrationAsync(ByVal ulGainSelection As ULong, ByVal dRefValue As Double)
            Me.ExternalTemperatureGainCalibrationAsync(ulGainSelection, dRefValue, Nothing)
        End Sub
        
        Public Overloads Sub ExternalTemperatureGainCalibrationAsync(ByVal ulGainSelection As ULong, ByVal dRefValue As Double, ByVal userState As Object)
            If (Me.ExternalTemperatureGainCalibrationOperationCompleted Is Nothing) Then
                Me.ExternalTemperatureGainCalibrationOperationCompleted = AddressOf Me.OnExternalTemperatureGainCalibrationOperationCompleted
            End If
            Me.InvokeAsync("ExternalTemperatureGainCalibration", New Object() {ulGainSelection, dRefValue}, Me.ExternalTemperatureGainCalibrationOperationCompleted, userState)
        End Sub
        
        Private Sub OnExternalTemperatureGainCalibrationOperationCompleted(ByVal arg As Object)
            If (Not (Me.ExternalTemperatureGainCalibrationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ExternalTemperatureGainCalibrationCompleted(Me, New ExternalTemperatureGainCalibrationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Inputs mix ULong and Double. dPosition is the second part, and moving it in the array
        ''' would send a Double where the service expects a ULong.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function CalibrationStart(ByVal ulTransducerIndex As ULong, ByVal dPosition As Double, ByVal ulCalibrationMode As ULong, ByVal ulInvertValue As ULong, ByVal ulChannel As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Five parts are sent in order: index, position, mode, invert value and channel. The
            ' four ULongs can be swapped with each other at a call site without a compile error.
            Dim results() As Object = Me.Invoke("CalibrationStart", New Object() {ulTransducerIndex, dPosition, ulCalibrationMode, ulInvertValue, ulChannel})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub CalibrationStartAsync(ByVal ulTransducerIndex As ULong, ByVal dPosition As Double, ByVal ulCalibrationMode As ULong, ByVal ulInvertValue As ULong, ByVal ulChannel As ULong)
            Me.CalibrationStartAsync(ulTransducerIndex, dPosition, ulCalibrationMode, ulInvertValue, ulChannel, Nothing)
        End Sub
        
        Public Overloads Sub CalibrationStartAsync(ByVal ulTransducerIndex As ULong, ByVal dPosition As Double, ByVal ulCalibrationMode As ULong, ByVal ulInvertValue As ULong, ByVal ulChannel As ULong, ByVal userState As Object)
            If (Me.CalibrationStartOperationCompleted Is Nothing) Then
                Me.CalibrationStartOperationCompleted = AddressOf Me.OnCalibrationStartOperationCompleted
            End If
            Me.InvokeAsync("CalibrationStart", New Object() {ulTransducerIndex, dPosition, ulCalibrationMode, ulInvertValue, ulChannel}, Me.CalibrationStartOperationCompleted, userState)
        End Sub
        
        Private Sub OnCalibrationStartOperationCompleted(ByVal arg As Object)
            If (Not (Me.CalibrationStartCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CalibrationStartCompleted(Me, New CalibrationStartCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three ULong outputs at indices 1 to 3. Because they share a type, a change of order
        ''' would go unnoticed.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function CalibrationGetCurrentStatus(ByRef ulStatus As ULong, ByRef ulChannel As ULong, ByRef ulDigitalValue As ULong) As <System.Xml.Serialization.SoapElementAttribute("sResponse")> DefaultResponse
            ' The three outputs are read in the order status, channel, digital value. ulChannel
            ' here is an output, while CalibrationStart takes ulChannel as an input, and nothing
            ' ties the two together.
            Dim results() As Object = Me.Invoke("CalibrationGetCurrentStatus", New Object(-1) {})
            ulStatus = CType(results(1),ULong)
            ulChannel = CType(results(2),ULong)
            ulDigitalValue = CType(results(3),ULong)
            Return CType(results(0),DefaultResponse)
        End Function
        
        Public Overloads Sub CalibrationGetCurrentStatusAsync()
            Me.CalibrationGetCurrentStatusAsync(Nothing)
        End Sub
        
        Public Overloads Sub CalibrationGetCurrentStatusAsync(ByVal userState As Object)
            If (Me.CalibrationGetCurrentStatusOperationCompleted Is Nothing) Then
                Me.CalibrationGetCurrentStatusOperationCompleted = AddressOf Me.OnCalibrationGetCurrentStatusOperationCompleted
            End If
            Me.InvokeAsync("CalibrationGetCurrentStatus", New Object(-1) {}, Me.CalibrationGetCurrentStatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnCalibrationGetCurrentStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.CalibrationGetCurrentStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CalibrationGetCurrentStatusCompleted(Me, New CalibrationGetCurrentStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No inputs. Only status and syserrno.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function CalibrationNextStep(ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' The client does not check that a calibration is running before sending this. A call
            ' without a prior CalibrationStart is sent like any other.
            Dim results() As Object = Me.Invoke("CalibrationNextStep", New Object(-1) {})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub CalibrationNextStepAsync()
            Me.CalibrationNextStepAsync(Nothing)
        End Sub
        
        Public Overloads Sub CalibrationNextStepAsync(ByVal userState As Object)
            If (Me.CalibrationNextStepOperationCompleted Is Nothing) Then
                Me.CalibrationNextStepOperationCompleted = AddressOf Me.OnCalibrationNextStepOperationCompleted
            End If
            Me.InvokeAsync("CalibrationNextStep", New Object(-1) {}, Me.CalibrationNextStepOperationCompleted, userState)
        End Sub
        
        Private Sub OnCalibrationNextStepOperationCompleted(ByVal arg As Object)
            If (Not (Me.CalibrationNextStepCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CalibrationNextStepCompleted(Me, New CalibrationNextStepCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as CalibrationNextStep.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function CalibrationBreak(ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' This call differs from CalibrationNextStep only in the operation name. If both are
            ' pending at once with distinct states, their Completed events arrive in the order the
            ' responses come back, not in the order the calls were started.
            Dim results() As Object = Me.Invoke("CalibrationBreak", New Object(-1) {})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub CalibrationBreakAsync()
            Me.CalibrationBreakAsync(Nothing)
        End Sub
        
        Public Overloads Sub CalibrationBreakAsync(ByVal userState As Object)
            If (Me.CalibrationBreakOperationCompleted Is Nothing) Then
                Me.CalibrationBreakOperationCompleted = AddressOf Me.OnCalibrationBreakOperationCompleted
            End If
            Me.InvokeAsync("CalibrationBreak", New Object(-1) {}, Me.CalibrationBreakOperationCompleted, userState)
        End Sub
        
        Private Sub OnCalibrationBreakOperationCompleted(ByVal arg As Object)
            If (Not (Me.CalibrationBreakCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CalibrationBreakCompleted(Me, New CalibrationBreakCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One ULong output alongside DefaultResponse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function DataBaseGetNumberOfTransducers(ByRef ulValue As ULong) As <System.Xml.Serialization.SoapElementAttribute("sResponse")> DefaultResponse
            ' The count is a ULong, the same type as ulTransducerIndex in the other DataBase
            ' calls, so it can bound a loop over indices without conversion. The client does not
            ' check that an index is below it.
            Dim results() As Object = Me.Invoke("DataBaseGetNumberOfTransducers", New Object(-1) {})
            ulValue = CType(results(1),ULong)
            Return CType(results(0),DefaultResponse)
        End Function
        
        Public Overloads Sub DataBaseGetNumberOfTransducersAsync()
            Me.DataBaseGetNumberOfTransducersAsync(Nothing)
        End Sub
        
        Public Overloads Sub DataBaseGetNumberOfTransducersAsync(ByVal userState As Object)
            If (Me.DataBaseGetNumberOfTransducersOperationCompleted Is Nothing) Then
                Me.DataBaseGetNumberOfTransducersOperationCompleted = AddressOf Me.OnDataBaseGetNumberOfTransducersOperationCompleted
            End If
            Me.InvokeAsync("DataBaseGetNumberOfTransducers", New Object(-1) {}, Me.DataBaseGetNumberOfTransducersOperationCompleted, userState)
        End Sub
        
        Private Sub OnDataBaseGetNumberOfTransducersOperationCompleted(ByVal arg As Object)
            If (Not (Me.DataBaseGetNumberOfTransducersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DataBaseGetNumberOfTransducersCompleted(Me, New DataBaseGetNumberOfTransducersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ulTransducerIndex is the only input, with a single ULong output.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function DataBaseGetTransducerType(ByVal ulTransducerIndex As ULong, ByRef ulValue As ULong) As <System.Xml.Serialization.SoapElementAttribute("sResponse")> DefaultResponse
            ' ulTransducerIndex is the only input part. The ULong result is not compared with the
            ' ulType that DataBaseGetTransducerInformation returns for the same index.
            Dim results() As Object = Me.Invoke("DataBaseGetTransducerType", New Object() {ulTransducerIndex})
            ulValue = CType(results(1),ULong)
            Return CType(results(0),DefaultResponse)
        End Function
        
        Public Overloads Sub DataBaseGetTransducerTypeAsync(ByVal ulTransducerIndex As ULong)
            Me.DataBaseGetTransducerTypeAsync(ulTransducerIndex, Nothing)
        End Sub
        
        Public Overloads Sub DataBaseGetTransducerTypeAsync(ByVal ulTransducerIndex As ULong, ByVal userState As Object)
            If (Me.DataBaseGetTransducerTypeOperationCompleted Is Nothing) Then
                Me.DataBaseGetTransducerTypeOperationCompleted = AddressOf Me.OnDataBaseGetTransducerTypeOperationCompleted
            End If
            Me.InvokeAsync("DataBaseGetTransducerType", New Object() {ulTransducerIndex}, Me.DataBaseGetTransducerTypeOperationCompleted, userState)
        End Sub
        
        Private Sub OnDataBaseGetTransducerTypeOperationCompleted(ByVal arg As Object)
            If (Not (Me.DataBaseGetTransducerTypeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DataBaseGetTransducerTypeCompleted(Me, New DataBaseGetTransducerTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This response has no selection-index part. Every later output sits one position lower
        ''' than in TransducerGetTypeInformation, for example the name at 1 instead of 2 and the
        ''' three Doubles at 7 to 9 instead of 8 to 10.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function DataBaseGetTransducerInformation(ByVal ulTransducerIndex As ULong, ByRef cName() As Byte, ByRef ulCalibrate As ULong, ByRef ulCalibratedChannels As ULong, ByRef ulType As ULong, ByRef ulFrequency As ULong, ByRef ulImpedance As ULong, ByRef dVeff As Double, ByRef dSensitivity As Double, ByRef dRange As Double) As <System.Xml.Serialization.SoapElementAttribute("sResponse")> DefaultResponse
            Dim results() As Object = Me.Invoke("DataBaseGetTransducerInformation", New Object() {ulTransducerIndex})
            ' cName is read as Byte() like pcName in TransducerGetTypeInformation. A missing part
            ' gives Nothing rather than an empty array.
            cName = CType(results(1),Byte())
            ' ulCalibrate sits where TransducerGetTypeInformation has ulCalibrationStatus. At this
            ' level the two differ only in name, since both are raw ULongs.
            ulCalibrate = CType(results(2),ULong)
            ulCalibratedChannels = CType(results(3),ULong)
            ulType = CType(results(4),ULong)
            ulFrequency = CType(results(5),ULong)
            ulImpedance = CType(results(6),ULong)
            ' Here the Doubles are dVeff, dSensitivity and dRange, while the other read names the
            ' middle one dSensibility. The positions differ too, so neither the name nor the index
            ' can be copied from one method to the other.
            dVeff = CType(results(7),Double)
            dSensitivity = CType(results(8),Double)
            dRange = CType(results(9),Double)
            ' Nine outputs are written before this return. A cast failure partway through leaves
            ' the earlier ones updated, the same as in TransducerGetTypeInformation.
            Return CType(results(0),DefaultResponse)
        End Function
        
        Public Overloads Sub DataBaseGetTransducerInformationAsync(ByVal ulTransducerIndex As ULong)
            Me.DataBaseGetTransducerInformationAsync(ulTransducerIndex, Nothing)
        End Sub
        
        Public Overloads Sub DataBaseGetTransducerInformationAsync(ByVal ulTransducerIndex As ULong, ByVal userState As Object)
            If (Me.DataBaseGetTransducerInformationOperationCompleted Is Nothing) Then
                Me.DataBaseGetTransducerInformationOperationCompleted = AddressOf Me.OnDataBaseGetTransducerInformationOperationCompleted
            End If
            Me.InvokeAsync("DataBaseGetTransducerInformation", New Object() {ulTransducerIndex}, Me.DataBaseGetTransducerInformationOperationCompleted, userState)
        End Sub
        
        Private Sub OnDataBaseGetTransducerInformationOperationCompleted(ByVal arg As Object)
            If (Not (Me.DataBaseGetTransducerInformationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DataBaseGetTransducerInformationCompleted(Me, New DataBaseGetTransducerInformationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The name goes out as a String here. The two read calls return it as bytes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function DataBaseAddTransducer(ByVal ulTransducerIndex As ULong, ByVal cName As String, ByVal ulType As ULong, ByVal ulFrequency As ULong, ByVal ulImpedance As ULong, ByVal dVeff As Double, ByVal dSensitivity As Double, ByVal dRange As Double, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Eight inputs go out in order: index, name, type, frequency, impedance and the three
            ' Doubles. No calibration status or calibrated-channels value is sent, so this call
            ' has no input for the fields that DataBaseGetTransducerInformation returns as
            ' ulCalibrate and ulCalibratedChannels.
            Dim results() As Object = Me.Invoke("DataBaseAddTransducer", New Object() {ulTransducerIndex, cName, ulType, ulFrequency, ulImpedance, dVeff, dSensitivity, dRange})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub DataBaseAddTransducerAsync(ByVal ulTransducerIndex As ULong, ByVal cName As String, ByVal ulType As ULong, ByVal ulFrequency As ULong, ByVal ulImpedance As ULong, ByVal dVeff As Double, ByVal dSensitivity As Double, ByVal dRange As Double)
            Me.DataBaseAddTransducerAsync(ulTransducerIndex, cName, ulType, ulFrequency, ulImpedance, dVeff, dSensitivity, dRange, Nothing)
        End Sub
        
        Public Overloads Sub DataBaseAddTransducerAsync(ByVal ulTransducerIndex As ULong, ByVal cName As String, ByVal ulType As ULong, ByVal ulFrequency As ULong, ByVal ulImpedance As ULong, ByVal dVeff As Double, ByVal dSensitivity As Double, ByVal dRange As Double, ByVal userState As Object)
            If (Me.DataBaseAddTransducerOperationCompleted Is Nothing) Then
                Me.DataBaseAddTransducerOperationCompleted = AddressOf Me.OnDataBaseAddTransducerOperationCompleted
            End If
            Me.InvokeAsync("DataBaseAddTransducer", New Object() {ulTransducerIndex, cName, ulType, ulFrequency, ulImpedance, dVeff, dSensitivity, dRange}, Me.DataBaseAddTransducerOperationCompleted, userState)
        End Sub
        
        Private Sub OnDataBaseAddTransducerOperationCompleted(ByVal arg As Object)
            If (Not (Me.DataBaseAddTransducerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DataBaseAddTransducerCompleted(Me, New DataBaseAddTransducerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ulTransducerIndex is the only input. Only status and syserrno come back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function DataBaseDelTransducer(ByVal ulTransducerIndex As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Only the index is sent. The client keeps no local list of transducers, so nothing
            ' local is removed or updated.
            Dim results() As Object = Me.Invoke("DataBaseDelTransducer", New Object() {ulTransducerIndex})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub DataBaseDelTransducerAsync(ByVal ulTransducerIndex As ULong)
            Me.DataBaseDelTransducerAsync(ulTransducerIndex, Nothing)
        End Sub
        
        Public Overloads Sub DataBaseDelTransducerAsync(ByVal ulTransducerIndex As ULong, ByVal userState As Object)
            If (Me.DataBaseDelTransducerOperationCompleted Is Nothing) Then
                Me.DataBaseDelTransducerOperationCompleted = AddressOf Me.OnDataBaseDelTransducerOperationCompleted
            End If
            Me.InvokeAsync("DataBaseDelTransducer", New Object() {ulTransducerIndex}, Me.DataBaseDelTransducerOperationCompleted, userState)
        End Sub
        
        Private Sub OnDataBaseDelTransducerOperationCompleted(ByVal arg As Object)
            If (Not (Me.DataBaseDelTransducerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DataBaseDelTransducerCompleted(Me, New DataBaseDelTransducerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no inputs. One Byte array comes back with the DefaultResponse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MSXE371x.xsd", ResponseNamespace:="http://tempuri.org/MSXE371x.xsd")>  _
        Public Function DataBaseSaveTransducers(ByRef sArray() As Byte) As <System.Xml.Serialization.SoapElementAttribute("sResponse")> DefaultResponse
            ' No inputs are sent. The returned Byte array is the only output besides the
            ' DefaultResponse, and this client does not parse it.
            Dim results() As Object = Me.Invoke("DataBaseSaveTransducers", New Object(-1) {})
            ' The ByRef array is replaced by the array from the response, so its length is
            ' whatever the service sent.
            sArray = CType(results(1),Byte())
            Return CType(results(0),DefaultResponse)
        End Function
        
        Public Overloads Sub DataBaseSaveTransducersAsync()
            Me.DataBaseSaveTransducersAsync(Nothing)
        End Sub
        
        Public Overloads Sub DataBaseSaveTransducersAsync(ByVal userState As Object)
            If (Me.DataBaseSaveTransducersOperationCompleted Is Nothing) Then
                Me.DataBaseSaveTransducersOperationCompleted = AddressOf Me.OnDataBaseSaveTransducersOperationCompleted
            End If
            Me.InvokeAsync("DataBaseSaveTransducers", New Object(-1) {}, Me.DataBaseSaveTransducersOperationCompleted, userState)
        End Sub
        
        Private Sub OnDataBaseSaveTransducersOperationCompleted(ByVal arg As Object)
            If (Not (Me.DataBaseSaveTransducersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DataBaseSaveTransducersCompleted(Me, New DataBaseSaveTransducersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Passes straight through to the base class. It cancels the pending call that was started
        ''' with an equal userState. That operation's Completed event still fires, with the
        ''' cancelled flag set.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' This only forwards, so calling CancelAsync through a base-typed reference has the
            ' same effect. Example: after TransducerGetNbrOfTypeAsync() with no state,
            ' CancelAsync(Nothing) cancels that call.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an endpoint counts as local. It returns True only when the host equals
        ''' the literal, compared ordinally and ignoring case, and the port is 1024 or above.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal serviceUrl As String) As Boolean
            ' A Nothing URL returns False before any Uri is built, so an unset URL is treated as
            ' remote.
            If ((serviceUrl Is Nothing)  _
                        OrElse (serviceUrl Is String.Empty)) Then
                ' When the base URL is still unset, this return makes the Url setter's first test
                ' fail, so a first assignment never switches credentials off.
                Return false
            End If
            ' If the string is relative or malformed, the Uri constructor throws
            ' UriFormatException. That exception propagates out of the constructor or the Url
            ' setter.
            Dim wsUri As System.Uri = New System.Uri(serviceUrl)
            ' The port comes from the URL or, if none is given, from the scheme default. An http
            ' URL without a port therefore gives 80 and is treated as remote even on the local
            ' host. Example: port 8080 gives True, port 80 gives False. The host test is a plain
            ' string match, so a numeric loopback address does not count as local.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' Example: https on the local host with no port uses 443, which is below 1024, and
                ' returns False. http on the local host at port 8443 returns True.
                Return true
            End If
            ' Every other URL ends here, including a host that merely starts with the literal,
            ' because Compare matches the whole host string.
            Return false
        End Function
    End Class
    
End Namespace
