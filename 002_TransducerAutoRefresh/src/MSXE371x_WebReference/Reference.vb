' Defines the data a SOAP client uses with a transducer service: two SOAP-serializable reply
' types, plus one completion-event argument class for each asynchronous service call. Each
' argument class receives an Object array of results, along with any error, a cancellation flag
' and the caller's state, and exposes each array slot as a typed read-only property. Every
' property first lets AsyncCompletedEventArgs rethrow a failed or cancelled call, then casts one
' fixed slot. The code that fills the array must therefore use the same slot order as the indexes
' here. Option Strict Off lets those casts from Object run as runtime conversions rather than
' compile-time checked ones.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MSXE371x_WebReference
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://tempuri.org/MSXE371x.xsd")>  _
    Public Class DefaultResponse
        
        ''' <summary>
        ''' Return code of a service call, carried as a plain Integer. This type gives no meaning to
        ''' any particular value, so callers must interpret it themselves.
        ''' </summary>
        Private iReturnValueField As Integer
        
        ''' <summary>
        ''' Error number sent alongside iReturnValue. It is serialized as its own element, so one
        ''' DefaultResponse object gives a caller both values together.
        ''' </summary>
        Private syserrnoField As Integer
        
        '''<remarks/>
        Public Property iReturnValue() As Integer
            Get
                Return Me.iReturnValueField
            End Get
            Set
                Me.iReturnValueField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property syserrno() As Integer
            Get
                Return Me.syserrnoField
            End Get
            Set
                Me.syserrnoField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://tempuri.org/MSXE371x.xsd")>  _
    Public Class unsignedLong8FixedArray
        
        ''' <summary>
        ''' Backing array for ulValue. The setter keeps the reference it is given rather than a
        ''' copy, so later changes a caller makes to that array show up here. No length is enforced:
        ''' an array of any size, including zero, is stored and serialized as it is.
        ''' </summary>
        Private ulValueField() As ULong
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property ulValue() As ULong()
            Get
                ' Because IsNullable is true on this property, the SOAP serializer writes Nothing
                ' as an explicit nil element instead of omitting it. A reader can then tell a nil
                ' array apart from a missing one.
                Return Me.ulValueField
            End Get
            Set
                Me.ulValueField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TransducerGetNbrOfTypeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of the call, in fixed order. Slot 0 holds the DefaultResponse and slot 1 the
        ''' single ULong exposed as ulValue. Both properties index into this one array, so it must
        ''' hold at least two elements before either is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in the same assembly can build these arguments. The base
        ''' constructor records exception, cancelled and userState. RaiseExceptionIfNecessary later
        ''' checks those values before any result is handed out.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As DefaultResponse
            Get
                ' RaiseExceptionIfNecessary throws InvalidOperationException when the call was
                ' cancelled. When it failed, it throws a TargetInvocationException wrapping Error.
                ' Either way, nothing is read from a call that did not complete normally.
                Me.RaiseExceptionIfNecessary
                ' CType to a class type is a plain reference cast. A slot holding Nothing yields
                ' Nothing, and a slot holding any other type throws InvalidCastException.
                Return CType(Me.results(0),DefaultResponse)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulValue() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                ' Casting Object to ULong converts at runtime. A Nothing slot reads as 0, and a
                ' boxed negative Integer such as -1 throws OverflowException instead of wrapping
                ' around to a large unsigned value.
                Return CType(Me.results(1),ULong)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TransducerGetTypeInformationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This class reads eleven slots, indexes 0 through 10. Slot 0 holds the DefaultResponse, 1
        ''' the selection index and 2 the name bytes. Slots 3 to 7 hold five ULongs and 8 to 10
        ''' three Doubles. If the array is shorter, reading the later properties throws
        ''' IndexOutOfRangeException; the earlier ones still work.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As DefaultResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),DefaultResponse)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulTransducerSelectionIndex() As ULong
            Get
                ' Reads slot 1. Every field after this one sits one index higher than its
                ' counterpart in DataBaseGetTransducerInformationCompletedEventArgs, which has no
                ' selection-index slot.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),ULong)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property pcName() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' The name comes back as raw bytes, not as a String, so turning it into text is
                ' left to the caller. The cast returns the array reference held in the slot
                ' itself. Any change one reader makes is therefore seen by every later read of
                ' this property.
                Return CType(Me.results(2),Byte())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulCalibrationStatus() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                ' Calibration status is read from slot 3. In the database variant, the matching
                ' ulCalibrate is at slot 2, because of the extra selection-index slot here.
                Return CType(Me.results(3),ULong)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulCalibratedChannels() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(4),ULong)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulType() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                ' ulType is in slot 5 here. Keep this in mind when mapping between this class and
                ' the database information class, where ulType is in slot 4.
                Return CType(Me.results(5),ULong)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulFrequency() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(6),ULong)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulImpedance() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(7),ULong)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dVeff() As Double
            Get
                Me.RaiseExceptionIfNecessary
                ' Double slots convert at runtime too. A Nothing slot reads as 0.0, and a boxed
                ' integer value is widened to Double instead of throwing InvalidCastException.
                Return CType(Me.results(8),Double)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dSensibility() As Double
            Get
                Me.RaiseExceptionIfNecessary
                ' Compare dSensitivity in DataBaseGetTransducerInformationCompletedEventArgs,
                ' which reads slot 8. Because of the one-slot shift described above, this property
                ' reads slot 9 here.
                Return CType(Me.results(9),Double)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dRange() As Double
            Get
                Me.RaiseExceptionIfNecessary
                ' The last slot, index 10. The results array must hold eleven elements for this
                ' property to be readable.
                Return CType(Me.results(10),Double)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TransducerInitAndStartAutoRefreshCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Result here is a bare Integer rather than a DefaultResponse. Slot 0 holds the return
        ''' code and slot 1 the error number, so the two values arrive separately instead of bundled
        ''' in one object.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' A boxed Integer in slot 0 is returned unchanged. A Nothing slot reads as 0,
                ' which a caller cannot tell apart from a genuine zero return code.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property syserrno() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' The error number comes from slot 1. Like Result, it is readable only after the
                ' completion check passes, so a failed call throws instead of returning a stale
                ' value.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TransducerGetAutoRefreshValuesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of the call: slot 0 is the DefaultResponse and slot 1 a whole ULong array rather
        ''' than a single number.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As DefaultResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),DefaultResponse)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulValue() As ULong()
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the array reference from slot 1 as it is. Nothing passes through as
                ' Nothing, and the length is whatever the filling code supplied, so callers should
                ' check Length before indexing.
                Return CType(Me.results(1),ULong())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TransducerGetAllAutoRefreshValuesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Seven slots, indexes 0 to 6. Slot 0 holds the DefaultResponse and slot 1 a counter. Slot
        ''' 2 holds the per-transducer value array, slots 3 and 4 the timestamp halves (low first),
        ''' slot 5 a counter value and slot 6 a temperature reading.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As DefaultResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),DefaultResponse)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulAutoRefreshCounter() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                ' A single ULong from slot 1, converted at runtime, so a Nothing slot reads as 0.
                Return CType(Me.results(1),ULong)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulTransducersValue() As ULong()
            Get
                Me.RaiseExceptionIfNecessary
                ' The array reference in slot 2, returned without copying. Its element count is
                ' set by whoever filled the results, not by this class.
                Return CType(Me.results(2),ULong())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulTimeStampLow() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                ' In this class the low timestamp half is at slot 3 and the high half at slot 4.
                ' ExternalTemperatureReadCompletedEventArgs uses the reverse order, so check
                ' indexes before copying code between the two.
                Return CType(Me.results(3),ULong)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulTimeStampHigh() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(4),ULong)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulIncCounter() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 5. It is read through the same cancellation and error check as every other
                ' property, so it throws when the call failed.
                Return CType(Me.results(5),ULong)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulExternalTemperature() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                ' The final slot, index 6. A results array with fewer than seven elements makes
                ' this property throw IndexOutOfRangeException.
                Return CType(Me.results(6),ULong)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TransducerStopAndReleaseAutoRefreshCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Integer result pair: slot 0 holds the return code and slot 1 the error number, with no
        ''' DefaultResponse object in between.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' The runtime conversion from Object to Integer throws OverflowException if slot 0
                ' holds a number outside the Integer range.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property syserrno() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TransducerInitAndStartSequenceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same two-slot layout as the other Integer-result classes: return code at index 0 and
        ''' error number at index 1.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Throws instead of returning if the call was cancelled or failed, because
                ' RaiseExceptionIfNecessary runs first.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property syserrno() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TransducerStopAndReleaseSequenceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Two slots: an Integer return code and an Integer error number, read through the same
        ''' completion check.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Reads slot 0. It is readable only after the base class confirms the call neither
                ' failed nor was cancelled.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property syserrno() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TransducerInitPrimaryConnectionTestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the return code in slot 0 and the error number in slot 1, as plain Integers.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property syserrno() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Error number from slot 1. A Nothing slot converts to 0.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TransducerTestPrimaryConnectionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' DefaultResponse at slot 0 and one ULong at slot 1. The error number lives inside the
        ''' DefaultResponse here, not in a slot of its own.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As DefaultResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),DefaultResponse)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulValue() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                ' Reads the single ULong in slot 1. A boxed signed value that is negative throws
                ' OverflowException during the conversion.
                Return CType(Me.results(1),ULong)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TransducerTestPrimaryShortCircuitCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same layout as the other test-result classes: slot 0 holds the DefaultResponse and slot
        ''' 1 the measured ULong.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As DefaultResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' A reference cast. Nothing in slot 0 yields Nothing, so check for it before
                ' reading iReturnValue or syserrno.
                Return CType(Me.results(0),DefaultResponse)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulValue() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),ULong)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TransducerRearmPrimaryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds the DefaultResponse and slot 1 a ULong, both guarded by the completion
        ''' check.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As DefaultResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),DefaultResponse)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulValue() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                ' A ULong converted at runtime from slot 1. A missing value reads as 0.
                Return CType(Me.results(1),ULong)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TransducerTestSecondaryConnectionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Two slots: the DefaultResponse reply object and one ULong value.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As DefaultResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),DefaultResponse)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulValue() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                ' Reads slot 1 after the completion check, so a cancelled call throws
                ' InvalidOperationException here.
                Return CType(Me.results(1),ULong)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TransducerTestSecondaryShortCircuitCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' DefaultResponse at index 0 and one ULong at index 1, the same as the primary
        ''' short-circuit test result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As DefaultResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),DefaultResponse)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulValue() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                ' A runtime conversion from Object. Both a boxed ULong and a boxed non-negative
                ' Integer give the same numeric result.
                Return CType(Me.results(1),ULong)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class IncCounterInitCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Integer return code in slot 0 and Integer error number in slot 1.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property syserrno() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Error number read after the completion check. A Nothing slot gives 0.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class IncCounterReleaseCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same two-Integer layout: return code first, error number second.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property syserrno() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Reads slot 1. An array with only one element throws IndexOutOfRangeException
                ' here.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class IncCounterRead32BitValueCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Four slots: DefaultResponse, the value, then the timestamp low half at index 2 and the
        ''' high half at index 3. Each half is returned as its own ULong. This class does not
        ''' combine them.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As DefaultResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),DefaultResponse)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulValue() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),ULong)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulTimeStampLow() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                ' Low half at slot 2. ExternalTemperatureReadCompletedEventArgs stores its low
                ' half at slot 3.
                Return CType(Me.results(2),ULong)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulTimeStampHigh() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                ' High half at slot 3. It is read separately from the low half, so a caller
                ' wanting one value must combine the two itself.
                Return CType(Me.results(3),ULong)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class IncCounterWrite32BitValueCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Two slots, Integer return code and Integer error number, with no reply object.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property syserrno() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 1, converted at runtime to Integer.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class IncCounterClearCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Return code at index 0 and error number at index 1.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Guarded by RaiseExceptionIfNecessary, so reading it from a failed call throws
                ' TargetInvocationException instead of returning 0.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property syserrno() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class IncCounterInitAndEnableCompareLogicCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Integer pair layout: slot 0 holds the return code and slot 1 the error number.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property syserrno() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Reads slot 1. A Nothing slot converts to 0.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class IncCounterDisableAndReleaseCompareLogicCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Two Integer slots, read the same way as the matching init class.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property syserrno() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Error number from slot 1, available only once the call has completed normally.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ExternalTemperatureInitCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Return code in slot 0 and error number in slot 1.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property syserrno() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' A runtime conversion from Object to Integer on slot 1.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ExternalTemperatureReleaseCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same two-Integer layout as the init class above.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property syserrno() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Reads slot 1 after the cancellation and error check.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ExternalTemperatureReadCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Four slots, but here the high timestamp half comes before the low one: slot 2 is high
        ''' and slot 3 is low. This is the opposite of IncCounterRead32BitValueCompletedEventArgs,
        ''' which has low at 2 and high at 3.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As DefaultResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),DefaultResponse)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulValue() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                ' The value from slot 1, converted at runtime. A Nothing slot reads as 0.
                Return CType(Me.results(1),ULong)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulTimeStampHigh() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                ' High half from slot 2. The property name and the index agree, but code that
                ' assumes low-then-high ordering would swap the halves.
                Return CType(Me.results(2),ULong)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulTimeStampLow() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                ' Low half from slot 3, the last slot this class reads.
                Return CType(Me.results(3),ULong)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ExternalTemperatureGainCalibrationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Integer return code in slot 0 and error number in slot 1.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property syserrno() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Error number from slot 1. It throws instead if the call was cancelled.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CalibrationStartCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Two Integer slots: return code and error number.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property syserrno() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Reads slot 1 through the same completion check.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CalibrationGetCurrentStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Four slots: DefaultResponse at 0, then status, channel and digital value at 1, 2 and 3,
        ''' each a ULong converted at runtime.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As DefaultResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),DefaultResponse)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulStatus() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                ' Status from slot 1. A Nothing slot reads as 0, so a missing value looks the same
                ' as a zero status.
                Return CType(Me.results(1),ULong)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulChannel() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                ' Channel from slot 2.
                Return CType(Me.results(2),ULong)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulDigitalValue() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 3. A three-element results array makes this property throw
                ' IndexOutOfRangeException while the first three still work.
                Return CType(Me.results(3),ULong)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the outcome of one calibration step as an Integer return code and an Integer error
    ''' number, read from slots 0 and 1 of the results array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CalibrationNextStepCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 0 as an Integer, read only after the completion check.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property syserrno() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CalibrationBreakCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Return code in slot 0 and error number in slot 1.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property syserrno() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Reads slot 1. A Nothing slot gives 0.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DataBaseGetNumberOfTransducersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' DefaultResponse at slot 0 and one ULong at slot 1.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As DefaultResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),DefaultResponse)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulValue() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                ' A ULong from slot 1, converted at runtime, so a negative boxed Integer throws
                ' OverflowException.
                Return CType(Me.results(1),ULong)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DataBaseGetTransducerTypeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same two-slot layout: reply object, then one ULong.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As DefaultResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),DefaultResponse)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulValue() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 1, read after the completion check.
                Return CType(Me.results(1),ULong)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DataBaseGetTransducerInformationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Ten slots, indexes 0 to 9. Slot 0 holds the DefaultResponse and slot 1 the name bytes.
        ''' Slots 2 to 6 hold five ULongs and 7 to 9 three Doubles. With no selection-index slot,
        ''' every field sits one index lower than in TransducerGetTypeInformationCompletedEventArgs.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As DefaultResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),DefaultResponse)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property cName() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' The name as raw bytes from slot 1. The array reference is returned without
                ' copying, and Nothing passes through as Nothing.
                Return CType(Me.results(1),Byte())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulCalibrate() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                ' Read from slot 2. The counterpart ulCalibrationStatus in the type-information
                ' class is at slot 3.
                Return CType(Me.results(2),ULong)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulCalibratedChannels() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(3),ULong)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulType() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(4),ULong)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulFrequency() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(5),ULong)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulImpedance() As ULong
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(6),ULong)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dVeff() As Double
            Get
                Me.RaiseExceptionIfNecessary
                ' The first Double, at slot 7. A boxed integer is widened to Double, and Nothing
                ' reads as 0.0.
                Return CType(Me.results(7),Double)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dSensitivity() As Double
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 8, which is one lower than dSensibility's slot 9 in the type-information
                ' class because of the missing selection-index slot.
                Return CType(Me.results(8),Double)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dRange() As Double
            Get
                Me.RaiseExceptionIfNecessary
                ' The last slot, index 9. The results array needs ten elements for this property
                ' to be readable.
                Return CType(Me.results(9),Double)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DataBaseAddTransducerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Two Integer slots: return code and error number.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property syserrno() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Error number from slot 1 after the completion check.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DataBaseDelTransducerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Return code in slot 0 and error number in slot 1, read the same way as for adding a
        ''' transducer.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property syserrno() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Reads slot 1. A Nothing slot converts to 0.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DataBaseSaveTransducersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Two slots: the DefaultResponse at index 0 and a byte array at index 1.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As DefaultResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),DefaultResponse)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property sArray() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the byte array reference from slot 1 without copying. Nothing passes
                ' through as Nothing, and its length and layout are whatever the filling code
                ' supplied.
                Return CType(Me.results(1),Byte())
            End Get
        End Property
    End Class
End Namespace
