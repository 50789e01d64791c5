Namespace MSXE371x_WebReference

    ' Handlers for the Completed events that MSXE371x raises, one for each operation.
    Public Delegate Sub TransducerGetNbrOfTypeCompletedEventHandler(ByVal sender As Object, ByVal e As TransducerGetNbrOfTypeCompletedEventArgs)

    ''' <summary>
    ''' All these delegates share one shape, the raising object and an arguments object; only the
    ''' arguments type differs, and it carries that one operation's results to the handler.
    ''' </summary>
    Public Delegate Sub TransducerGetTypeInformationCompletedEventHandler(ByVal sender As Object, ByVal e As TransducerGetTypeInformationCompletedEventArgs)

    ''' <summary>
    ''' Auto refresh runs as start, reads of some or all values, then stop and release, and each
    ''' step gets its own completed delegate.
    ''' </summary>
    Public Delegate Sub TransducerInitAndStartAutoRefreshCompletedEventHandler(ByVal sender As Object, ByVal e As TransducerInitAndStartAutoRefreshCompletedEventArgs)

    Public Delegate Sub TransducerGetAutoRefreshValuesCompletedEventHandler(ByVal sender As Object, ByVal e As TransducerGetAutoRefreshValuesCompletedEventArgs)

    ''' <summary>
    ''' A single handler can serve both this and the single-values read only if its e parameter is a
    ''' type that both arguments types widen to, under Visual Basic's relaxed delegate rules.
    ''' </summary>
    Public Delegate Sub TransducerGetAllAutoRefreshValuesCompletedEventHandler(ByVal sender As Object, ByVal e As TransducerGetAllAutoRefreshValuesCompletedEventArgs)

    Public Delegate Sub TransducerStopAndReleaseAutoRefreshCompletedEventHandler(ByVal sender As Object, ByVal e As TransducerStopAndReleaseAutoRefreshCompletedEventArgs)

    ''' <summary>
    ''' Sequence delegates come as a start and a stop-and-release pair, the same way auto refresh
    ''' does.
    ''' </summary>
    Public Delegate Sub TransducerInitAndStartSequenceCompletedEventHandler(ByVal sender As Object, ByVal e As TransducerInitAndStartSequenceCompletedEventArgs)

    Public Delegate Sub TransducerStopAndReleaseSequenceCompletedEventHandler(ByVal sender As Object, ByVal e As TransducerStopAndReleaseSequenceCompletedEventArgs)

    ''' <summary>
    ''' Primary checks have an init step, connection and short-circuit tests and a rearm; the
    ''' secondary tests below have no init or rearm delegate.
    ''' </summary>
    Public Delegate Sub TransducerInitPrimaryConnectionTestCompletedEventHandler(ByVal sender As Object, ByVal e As TransducerInitPrimaryConnectionTestCompletedEventArgs)

    Public Delegate Sub TransducerTestPrimaryConnectionCompletedEventHandler(ByVal sender As Object, ByVal e As TransducerTestPrimaryConnectionCompletedEventArgs)

    ''' <summary>
    ''' Short-circuit test on the primary side; the secondary side has a twin below, with the same
    ''' two parameters and its own arguments type.
    ''' </summary>
    Public Delegate Sub TransducerTestPrimaryShortCircuitCompletedEventHandler(ByVal sender As Object, ByVal e As TransducerTestPrimaryShortCircuitCompletedEventArgs)

    Public Delegate Sub TransducerRearmPrimaryCompletedEventHandler(ByVal sender As Object, ByVal e As TransducerRearmPrimaryCompletedEventArgs)

    Public Delegate Sub TransducerTestSecondaryConnectionCompletedEventHandler(ByVal sender As Object, ByVal e As TransducerTestSecondaryConnectionCompletedEventArgs)

    Public Delegate Sub TransducerTestSecondaryShortCircuitCompletedEventHandler(ByVal sender As Object, ByVal e As TransducerTestSecondaryShortCircuitCompletedEventArgs)

    ''' <summary>
    ''' Counter delegates cover init and release, 32-bit read and write, and clear, plus a separate
    ''' init and release pair for the compare logic.
    ''' </summary>
    Public Delegate Sub IncCounterInitCompletedEventHandler(ByVal sender As Object, ByVal e As IncCounterInitCompletedEventArgs)

    Public Delegate Sub IncCounterReleaseCompletedEventHandler(ByVal sender As Object, ByVal e As IncCounterReleaseCompletedEventArgs)

    Public Delegate Sub IncCounterRead32BitValueCompletedEventHandler(ByVal sender As Object, ByVal e As IncCounterRead32BitValueCompletedEventArgs)

    Public Delegate Sub IncCounterWrite32BitValueCompletedEventHandler(ByVal sender As Object, ByVal e As IncCounterWrite32BitValueCompletedEventArgs)

    Public Delegate Sub IncCounterClearCompletedEventHandler(ByVal sender As Object, ByVal e As IncCounterClearCompletedEventArgs)

    Public Delegate Sub IncCounterInitAndEnableCompareLogicCompletedEventHandler(ByVal sender As Object, ByVal e As IncCounterInitAndEnableCompareLogicCompletedEventArgs)

    Public Delegate Sub IncCounterDisableAndReleaseCompareLogicCompletedEventHandler(ByVal sender As Object, ByVal e As IncCounterDisableAndReleaseCompareLogicCompletedEventArgs)

    ''' <summary>
    ''' Temperature delegates cover init, release, read and gain calibration, and each one raises
    ''' its own event.
    ''' </summary>
    Public Delegate Sub ExternalTemperatureInitCompletedEventHandler(ByVal sender As Object, ByVal e As ExternalTemperatureInitCompletedEventArgs)

    Public Delegate Sub ExternalTemperatureReleaseCompletedEventHandler(ByVal sender As Object, ByVal e As ExternalTemperatureReleaseCompletedEventArgs)

    Public Delegate Sub ExternalTemperatureReadCompletedEventHandler(ByVal sender As Object, ByVal e As ExternalTemperatureReadCompletedEventArgs)

    Public Delegate Sub ExternalTemperatureGainCalibrationCompletedEventHandler(ByVal sender As Object, ByVal e As ExternalTemperatureGainCalibrationCompletedEventArgs)

    ''' <summary>
    ''' Calibration delegates cover start, status polling, the next step and a break, which are the
    ''' steps a calibration run goes through.
    ''' </summary>
    Public Delegate Sub CalibrationStartCompletedEventHandler(ByVal sender As Object, ByVal e As CalibrationStartCompletedEventArgs)

    Public Delegate Sub CalibrationGetCurrentStatusCompletedEventHandler(ByVal sender As Object, ByVal e As CalibrationGetCurrentStatusCompletedEventArgs)

    Public Delegate Sub CalibrationNextStepCompletedEventHandler(ByVal sender As Object, ByVal e As CalibrationNextStepCompletedEventArgs)

    Public Delegate Sub CalibrationBreakCompletedEventHandler(ByVal sender As Object, ByVal e As CalibrationBreakCompletedEventArgs)

    ''' <summary>
    ''' Database delegates read the transducer count, types and information, and add, delete and
    ''' save transducers.
    ''' </summary>
    Public Delegate Sub DataBaseGetNumberOfTransducersCompletedEventHandler(ByVal sender As Object, ByVal e As DataBaseGetNumberOfTransducersCompletedEventArgs)

    Public Delegate Sub DataBaseGetTransducerTypeCompletedEventHandler(ByVal sender As Object, ByVal e As DataBaseGetTransducerTypeCompletedEventArgs)

    Public Delegate Sub DataBaseGetTransducerInformationCompletedEventHandler(ByVal sender As Object, ByVal e As DataBaseGetTransducerInformationCompletedEventArgs)

    Public Delegate Sub DataBaseAddTransducerCompletedEventHandler(ByVal sender As Object, ByVal e As DataBaseAddTransducerCompletedEventArgs)

    Public Delegate Sub DataBaseDelTransducerCompletedEventHandler(ByVal sender As Object, ByVal e As DataBaseDelTransducerCompletedEventArgs)

    Public Delegate Sub DataBaseSaveTransducersCompletedEventHandler(ByVal sender As Object, ByVal e As DataBaseSaveTransducersCompletedEventArgs)

End Namespace
