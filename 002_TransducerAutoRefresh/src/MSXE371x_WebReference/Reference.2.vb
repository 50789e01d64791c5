Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MSXE371x_WebReference
    
    ''' <summary>
    ''' Completion data for an asynchronous calibration next-step call. Values are read only through
    ''' the properties below, and each property checks the call's outcome before it reads anything.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CalibrationNextStepCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the results by position. Index 0 is the return value and the later indexes are the
        ''' output values in a fixed order. If that order shifts, a property silently reads the
        ''' wrong value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The array is stored by reference, not copied. Only code in this assembly can create
        ''' these objects.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' This must run before the index read. A failed call throws a
                ' TargetInvocationException that wraps the error, and a cancelled call throws an
                ' InvalidOperationException. So no value is ever handed out from a failed or
                ' cancelled call, even if the array is empty or Nothing.
                Me.RaiseExceptionIfNecessary
                ' CType on a stored Nothing yields 0 here, so a zero result cannot be told apart
                ' from a missing one.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property syserrno() As Integer
            Get
                ' Every property repeats this guard, so reading syserrno alone still raises the
                ' call's error.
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
        ''' Completion data for aborting a calibration. The layout matches the next-step results:
        ''' the return code is at 0 and syserrno is at 1.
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
        ''' Completion data for the transducer count. Result is a DefaultResponse, and the count
        ''' itself is ulValue at index 1.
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
                ' A ULong can exceed Integer.MaxValue (2,147,483,647). CInt on a larger count,
                ' such as 3,000,000,000, throws OverflowException.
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
        ''' Completion data for a transducer type query. It has the same two-slot layout as the
        ''' count: a DefaultResponse at 0 and ulValue at 1.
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
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DataBaseGetTransducerInformationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Completion data for one transducer's details. Index 0 is the DefaultResponse. Indexes 1
        ''' through 9 are, in order: cName, ulCalibrate, ulCalibratedChannels, ulType, ulFrequency,
        ''' ulImpedance, dVeff, dSensitivity and dRange.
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
                ' The name comes back as raw bytes, not a string. This returns the stored array
                ' itself, so a caller that changes it changes what every later read sees.
                Return CType(Me.results(1),Byte())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ulCalibrate() As ULong
            Get
                Me.RaiseExceptionIfNecessary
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
                Return CType(Me.results(7),Double)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dSensitivity() As Double
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(8),Double)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dRange() As Double
            Get
                Me.RaiseExceptionIfNecessary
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
        ''' Completion data for adding a transducer. It has the same integer return code and
        ''' syserrno layout as the calibration calls.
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
        ''' Completion data for deleting a transducer. The layout is the same as for adding one.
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
        ''' Completion data for saving the transducer database. It holds a DefaultResponse at 0 and
        ''' a byte array at 1.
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
                ' The stored array itself is returned. Changes made by one reader show through to
                ' the next.
                Return CType(Me.results(1),Byte())
            End Get
        End Property
    End Class
    
End Namespace
