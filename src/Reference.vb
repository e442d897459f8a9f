' Defines, at the root namespace level, the serializable option types and the per-operation
' completion types that an asynchronous web service client reports through. An Option is a pair of
' strings, and an OptionArray carries a list of them as one serializable property. Code in this
' assembly completes each of the four operations by building the matching event args from the
' result array, any exception, a cancel flag and the caller's state object. A handler delegate
' then receives them and reads Result. Result raises the stored failure first, then converts the
' first result element to the operation's return type.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


'''<remarks/>
Partial Public Class OptionArray
    
    ''' <summary>
    ''' The property returns and replaces this same reference, so callers share one array; Nothing
    ''' means no options.
    ''' </summary>
    Private optionField() As [Option]
    
    '''<remarks/>
    Public Property [option]() As [Option]()
        Get
            ' Returns the live array, not a copy.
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
    ''' Name half of the pair; Nothing until set.
    ''' </summary>
    Private nameField As String
    
    ''' <summary>
    ''' Value half of the pair, always held as a string.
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
    ''' Return values of the operation; only index 0 is used, by Result.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Only code inside the assembly can create this. Error, Cancelled and UserState come from the
    ''' base class.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' The array is kept by reference, not copied.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Throws if the base class recorded a failure or a cancellation, so no value from a
            ' failed call reaches the caller.
            Me.RaiseExceptionIfNecessary
            ' An empty array throws IndexOutOfRangeException. If element 0 is not a string, the
            ' conversion throws; Nothing passes through as Nothing.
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
    ''' Arguments follow the base constructor's order, with the results array added first.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As UserDetails
        Get
            ' A failed or cancelled credentials call throws here instead of yielding a
            ' UserDetails.
            Me.RaiseExceptionIfNecessary
            ' Element 0 must be a UserDetails or Nothing; other types make the cast fail.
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
            ' Gate that rethrows any stored error before the cast below runs.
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
            ' Reading Result after cancellation throws InvalidOperationException rather than
            ' returning Nothing.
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
