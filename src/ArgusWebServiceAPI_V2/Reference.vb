' Declares the data types and asynchronous completion types that a web service client in the
' ArgusWebServiceAPI_V2 namespace uses. OptionArray holds an array of Option name/value string
' pairs for XML serialization. Each of four service operations has its own delegate and its own
' AsyncCompletedEventArgs subclass. Code in the same assembly creates each subclass from the
' call's raw results array, its error and its cancel flag. A handler then reads Result, which
' first rethrows any failure and then casts the first result element: to String for the HL7
' message call, and to UserDetails for the other three.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ArgusWebServiceAPI_V2
    
    '''<remarks/>
    Partial Public Class OptionArray
        
        ''' <summary>
        ''' Backing store for option. The property hands out and accepts this exact array reference,
        ''' so changes made through either side are seen by the other. The value is Nothing until
        ''' something assigns it.
        ''' </summary>
        Private optionField() As [Option]
        
        '''<remarks/>
        Public Property [option]() As [Option]()
            Get
                ' Returns the stored array itself, not a copy.
                Return Me.optionField
            End Get
            Set
                Me.optionField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    Partial Public Class [Option]
        
        ''' <summary>
        ''' Key of the pair; it stays Nothing until name is assigned.
        ''' </summary>
        Private nameField As String
        
        ''' <summary>
        ''' Value of the pair, kept as text whatever it represents.
        ''' </summary>
        Private valueField As String
        
        '''<remarks/>
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1591.0")>  _
    Public Delegate Sub executeHL7v2PMessageCompletedEventHandler(ByVal sender As Object, ByVal e As executeHL7v2PMessageCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1591.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class executeHL7v2PMessageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw return values of the call, in order; Result reads only element 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly builds these. The error, cancel flag and user
        ''' state go to the base class, which exposes them as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Keeps the caller's array reference without copying it.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws before any value is read: a TargetInvocationException wrapping Error if
                ' the call failed, or an InvalidOperationException if it was cancelled.
                Me.RaiseExceptionIfNecessary
                ' An empty results array throws IndexOutOfRangeException. A Nothing first element
                ' comes back as Nothing rather than an error.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1591.0")>  _
    Public Delegate Sub useCredentialsCompletedEventHandler(ByVal sender As Object, ByVal e As useCredentialsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1591.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class useCredentialsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Same order of arguments as the base constructor, plus the results array in front.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As UserDetails
            Get
                ' The call succeeded, so element 0 must be a UserDetails or Nothing; any other
                ' type makes the cast throw InvalidCastException.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),UserDetails)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1591.0")>  _
    Public Delegate Sub useTokenCompletedEventHandler(ByVal sender As Object, ByVal e As useTokenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1591.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class useTokenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As UserDetails
            Get
                ' Rethrows a stored failure or cancellation, so a UserDetails is only returned
                ' from a completed call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),UserDetails)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1591.0")>  _
    Public Delegate Sub useExistingTokenCompletedEventHandler(ByVal sender As Object, ByVal e As useExistingTokenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1591.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class useExistingTokenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As UserDetails
            Get
                ' Reading Result on a cancelled call throws rather than returning Nothing.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),UserDetails)
            End Get
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1591.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class UserDetails
    End Class
End Namespace
