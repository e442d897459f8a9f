' Event-argument types that deliver the outcome of asynchronous web service calls to completion
' handlers, plus delegate types giving the handler signature for some of them. Each class wraps an
' Object array whose first element holds the reply value. The error, cancellation flag and caller
' state are kept by the AsyncCompletedEventArgs base class. Result first calls
' RaiseExceptionIfNecessary, so a failed or cancelled call throws instead of returning, and only
' then converts element zero to String, Boolean or Integer. Construction is Friend, so only code
' in the same assembly fills these objects and passes them to handlers taking (sender, e).
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Signature a completion handler must match to receive getAddressCompletedEventArgs. Sender is
''' typed Object, so a handler needs a cast to reach the members of whatever raised the event.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub getAddressCompletedEventHandler(ByVal sender As Object, ByVal e As getAddressCompletedEventArgs)

''' <summary>
''' DebuggerStepThrough makes the debugger step over this class's members. DesignerCategory "code"
''' makes the designer open the file as code rather than as a component surface.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class getAddressCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Reply values of the call in order. Only index 0 is ever read here, so any later elements
    ''' travel with the object but are not exposed.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Exception, cancelled and userState go straight to the base class. A non-Nothing exception or
    ''' a True cancelled flag makes every later read of Result throw, whatever results holds.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' MyBase.New must be the first statement of a constructor. It stores the values later
        ' returned by Error, Cancelled and UserState.
        MyBase.New(exception, cancelled, userState)
        ' Keeps a reference to the caller's array, not a copy, so writes to that array after
        ' construction change what Result returns.
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' On a failed call, reading Result throws TargetInvocationException with the original error as
    ''' InnerException. On a cancelled call it throws InvalidOperationException.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            ' Must come before the index access. A failure or cancellation then surfaces as the
            ' base class's exception rather than as whatever indexing or converting results would
            ' raise.
            Me.RaiseExceptionIfNecessary
            ' With Option Strict Off, CType on an Object uses the runtime conversion. Nothing
            ' stays Nothing, a String passes through unchanged, and an Integer 42 becomes "42". A
            ' Nothing array or an empty one throws here.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Same shape as getAddressCompletedEventArgs: one String read from index 0, behind the error and
''' cancellation check.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class getVersionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Arguments arrive by position: the reply array, then the error, then the cancellation flag,
    ''' then the state token supplied when the call was started.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' If results(0) is "1.2" the getter returns "1.2". If it is Nothing the getter returns
            ' Nothing, so callers using string methods on the result need a null check.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class


''' <summary>
''' Handler signature for the disconnect completion. Its Result is Boolean rather than String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub disconnectFromAPICompletedEventHandler(ByVal sender As Object, ByVal e As disconnectFromAPICompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class disconnectFromAPICompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 is expected to convert to Boolean. Any other element is ignored.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Unlike most classes here, Result is a value type, so it can never be Nothing, even when the
    ''' reply is absent.
    ''' </summary>
    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' Nothing converts to False, so an absent reply reads the same as a False reply. The
            ' string "True" converts to True, while a string such as "yes" throws
            ' InvalidCastException.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for the getAddressFieldList completion. The handler receives the typed
''' arguments class below.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub getAddressFieldListCompletedEventHandler(ByVal sender As Object, ByVal e As getAddressFieldListCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class getAddressFieldListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Held privately. Handlers reach the value only through Result, which enforces the error check
    ''' first.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend scope stops code outside the assembly from creating these arguments with a made-up
    ''' result.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            ' Throws TargetInvocationException when the base class holds an error. Code catching
            ' it should inspect InnerException for the real cause.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Carries the String outcome of the getErrorDetail call, read from element 0 of the reply array.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class getErrorDetailCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' The base class keeps userState unchanged. A caller that starts several calls at once can
    ''' compare it against the token it passed to tell the completions apart.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' The conversion runs on every read of Result, as does the check before it. Reading
            ' the property twice repeats both.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the getExternalAddressLookupList completion, holding one String reply.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class getExternalAddressLookupListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Passing cancelled as True makes Result throw InvalidOperationException even if results holds
    ''' a value.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' A reply element that is neither String nor a convertible value type, such as an
            ' array, makes CType throw InvalidCastException.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the getExternalLookupTypesList completion. The value comes from element 0 of the
''' reply array.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class getExternalLookupTypesListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Error takes precedence over cancellation in RaiseExceptionIfNecessary. If both exception and
    ''' cancelled are set, the TargetInvocationException is thrown.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' A Boolean True in element 0 would convert to the string "True" here, not fail.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the getExtractDataTypeLookupList completion, with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class getExtractDataTypeLookupListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' No argument is validated. A Nothing results array is accepted here and only fails later,
    ''' when Result indexes it on a successful call.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' The returned String is the same object as the reply element when that element is
            ' already a String.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the getMessageFieldList completion. Error, Cancelled and UserState come from the
''' base class unchanged.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class getMessageFieldListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Order matters for the base call: exception first, then cancelled, then userState.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Reached only when Error is Nothing and Cancelled is False. Every other case has
            ' already thrown.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the getMessagePayload completion, exposing element 0 of the reply as a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class getMessagePayloadCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' The reply array is stored as given. Its length is never checked, so an empty array makes
    ''' Result throw IndexOutOfRangeException after the error check passes.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Even a large reply string is returned as a reference, without copying.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the getMessageStatus completion, returning the status reply as a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class getMessageStatusCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' All four values are fixed once constructed. The class offers no setters, so a handler sees a
    ''' stable snapshot apart from changes made through the shared array.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' A numeric status in element 0, such as 3, is returned as the string "3".
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the getStatusList completion, with a single String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class getStatusListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Must be called with the same arguments a caller would pass for any other call. Nothing here
    ''' distinguishes one operation from another except the class type.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' A handler that checks e.Error and e.Cancelled first can read this without a Try
            ' block.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the getSearchTypesList completion, read from element 0 as a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class getSearchTypesListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' The base class is AsyncCompletedEventArgs, so these arguments also work with code expecting
    ''' that type, which can read Error and Cancelled without knowing Result.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Result is not part of the base class. Code holding only an AsyncCompletedEventArgs
            ' reference must cast to this class to read it.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the initialise completion, with its String reply.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class initialiseCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Handlers get the exception through the Error property as well as through Result. Error
    ''' returns it directly, without wrapping.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Element 0 may hold any type that converts to String. DBNull, for instance, throws
            ' InvalidCastException rather than becoming Nothing.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the invokeSendReceive completion, whose Result is an Integer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class invokeSendReceiveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Nothing about the Integer result is checked here. Range or meaning checks belong to the
    ''' handler.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' As a value type, Result returns 0 for an absent reply, so 0 cannot by itself tell an absent
    ''' reply from a real zero.
    ''' </summary>
    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Conversion examples: Nothing gives 0, the string "12" gives 12, a Double 2.6 gives 3
            ' and 2.5 gives 2 because halves round to even. The string "abc" or a value beyond
            ' Integer range throws.
            Return CType(Me.results(0),Integer)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the listAddresses completion, carrying the list reply as one String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class listAddressesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Same construction pattern as the other classes. Base state is set first, then the array
    ''' reference.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Any parsing of the returned list text is left to the caller. This getter only
            ' converts element 0.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the listCategories completion, with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class listCategoriesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Runs once per completion. The object is then handed to handlers, each of which reads the
    ''' same array.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' If element 0 holds a Char, it becomes a one-character String.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the listFolders completion, exposing the reply as a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class listFoldersCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' userState may be Nothing. The base class stores it as given, and Result does not depend on
    ''' it.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Throws NullReferenceException if the stored array is Nothing and the call neither
            ' failed nor was cancelled.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the listMessages completion, carrying its String reply.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class listMessagesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Caller supplies all four values. Cancellation is recorded only through the cancelled flag,
    ''' never inferred from results.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' A Date in element 0 converts to its String form rather than failing.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for one of the queueing operations, returning a String reply.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class queueCDAPackageCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' The exception passed here is kept by the base class and later wrapped, not rethrown as is,
    ''' when Result is read.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' The returned value reflects element 0 at the time of reading, not at construction.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for another queueing operation, also with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class queueHL7DocumentCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Construction never throws on its own inputs. Problems with the reply show up only when
    ''' Result is read.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' A Boolean False in element 0 becomes the string "False".
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the removeAddress completion, carrying its String reply.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class removeAddressCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Handlers receive this object as e, alongside the sender supplied by the code raising the
    ''' event.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Once the check passes, only an absent or unconvertible element 0 can make this line
            ' fail.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the retrieveMessage completion, returning the message reply as a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class retrieveMessageCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' The results array may hold more than one element, but this class reads only the first.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' A Decimal 1.5 in element 0 becomes "1.5" under the current culture's formatting.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the retrieveNewMessages completion, with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class retrieveNewMessagesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Unlike Result, the Error and Cancelled values stored here can be read without any exception
    ''' being thrown.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Reading Result from several threads only reads shared state and repeats the same
            ' conversion each time.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the setMessageStatus completion, carrying the String reply.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class setMessageStatusCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Passing a non-Nothing exception together with a valid results array still makes Result
    ''' throw. The error always wins over the reply.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Returns Nothing when element 0 is Nothing, so a handler cannot tell an absent reply
            ' from one that was explicitly empty of value.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the switchUser completion, with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class switchUserCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' The state token lets the starter of the call match this completion to its request. It is
    ''' never inspected here.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Conversion happens lazily here, not in the constructor, so a bad element 0 costs
            ' nothing until Result is read.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the updateAddressBook completion, carrying its String reply.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class updateAddressBookCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Same four-argument pattern. The class adds only the array field and the Result getter to its
    ''' base.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' An Integer -1 in element 0 would be returned as "-1".
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for a categories-update completion, exposing element 0 of the reply as a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class updateArgusServiceCategoriesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Any Exception subtype is accepted, and the base class preserves it as the InnerException of
    ''' what Result throws.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Returns the converted reply once the base class reports neither error nor
            ' cancellation.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the queueDocument completion, with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class queueDocumentCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' The array reference is stored after the base state, but neither step reads the other, so
    ''' their order affects nothing beyond the MyBase.New rule.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' A Long 10000000000 in element 0 becomes the string "10000000000". String conversion
            ' has no range limit, unlike the Integer Result elsewhere here.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the queueDocumentWithFileName completion, carrying a String reply.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class queueDocumentWithFileNameCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Same construction contract as queueDocumentCompletedEventArgs. Callers treat both alike.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Element 0 is read only after the check, so a failed call never exposes a partial
            ' reply.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the queueApplicationAcknowledgement completion, with its String reply.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class queueApplicationAcknowledgementCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Cancelled True with exception Nothing yields InvalidOperationException on Result and False
    ''' from the base class's Error check.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Handlers wanting a default on failure must test Error and Cancelled themselves,
            ' since this getter has no fallback value.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the resendMessage completion, carrying a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class resendMessageCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Values passed here are never modified afterwards by this class.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' A Single 0.5 converts to "0.5", not to a rounded integer string.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for the forwardMessage completion. Sender is an Object and e is the typed
''' class below.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub forwardMessageCompletedEventHandler(ByVal sender As Object, ByVal e As forwardMessageCompletedEventArgs)

''' <summary>
''' Arguments for the forwardMessage completion, reading its String reply from element 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class forwardMessageCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Typed as Object elements, so the expected type of element 0 is enforced only when Result
    ''' converts it.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Creates the arguments for one completion. The reply array, error, cancellation flag and
    ''' state token are fixed here for every handler that receives them.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Last step of the getter. It runs only after RaiseExceptionIfNecessary returns
            ' normally, that is, with no error and no cancellation.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class
