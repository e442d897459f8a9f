Option Strict On
Option Explicit On


Namespace ArgusWebServiceAPI_V2
    
    ''' <summary>
    ''' Every class in this file has the same shape: it holds the reply of one asynchronous service
    ''' call, and Result returns the first reply value only after the base class has confirmed that
    ''' the call neither failed nor was cancelled. DebuggerStepThrough makes the debugger step over
    ''' these members. DesignerCategory("code") keeps the file in the code editor rather than a
    ''' designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getAddressCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' These are the reply values exactly as handed over. Only index 0 is ever read, so any
        ''' further elements are ignored.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor is Friend, so only code in this assembly can create one. The results
        ''' array may be Nothing or empty when the call failed; that is tolerated only because
        ''' Result checks the error before indexing.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The error, cancel flag and user state go to the base class. It exposes them as
            ' Error, Cancelled and UserState, and RaiseExceptionIfNecessary uses the first two.
            MyBase.New(exception, cancelled, userState)
            ' The array reference is stored, not copied, so later writes to the caller's array
            ' change what Result returns.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The base class supplies Error, Cancelled and UserState. This String property is the one
        ''' public member declared here, and it reads the stored reply on each access rather than
        ''' keeping a converted copy.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' This throws a TargetInvocationException wrapping Error if the call failed, with
                ' the original exception as its InnerException. It throws an
                ' InvalidOperationException if the call was cancelled. The check runs on every
                ' read, so each access throws again. It must stay before the index read. Otherwise
                ' a failed call with no results would surface as a NullReferenceException or
                ' IndexOutOfRangeException instead of the real error.
                Me.RaiseExceptionIfNecessary
                ' Option Strict requires an explicit conversion from Object. Nothing yields
                ' Nothing. A non-String value is converted by Visual Basic rules; for example,
                ' Boolean True becomes "True" and Integer 5 becomes "5".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result may be read many times. Each read returns the same element of the stored array unless
    ''' that array was changed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getVersionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array given to the constructor. It is assigned in the constructor and nowhere
        ''' else in this class, so the reference stays fixed for the object's life.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Any of the four arguments may be Nothing. A Nothing exception with cancelled False marks
        ''' a successful call, and Result then needs results to hold at least one element.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Visual Basic requires MyBase.New to be the first statement of a constructor, so the
            ' base class state is in place before the reply array is kept.
            MyBase.New(exception, cancelled, userState)
            ' The base class never receives this array; the reply lives only in this field.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' For a successful call whose array is Nothing, the check passes and the index read throws
        ''' NullReferenceException, because nothing guards the array itself.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' When Error is set and Cancelled is also True, the error wins:
                ' TargetInvocationException is thrown and the cancellation is not reported.
                Me.RaiseExceptionIfNecessary
                ' A Char element converts to a one-character String, so "A"c reads back as "A".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The reply here is read as a Boolean rather than text. A String reply that the String-typed
    ''' classes in this file would pass through unchanged can make this conversion throw.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class disconnectFromAPICompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds the Boolean reply. The array may hold more values, but Result never looks
        ''' past index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Passing cancelled True makes Result throw on read even when exception is Nothing.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' After this assignment the object and the caller share one array. Replacing
            ' results(0) with True before the handler reads Result makes Result return True.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' This is a Boolean read of the first slot. Nothing converts to False, so a missing value
        ''' looks the same as a False reply.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' With a Nothing array and no error, this check passes and the Boolean read then
                ' fails with NullReferenceException instead of giving False.
                Me.RaiseExceptionIfNecessary
                ' A String element converts by Visual Basic rules. "True" or "False" in any case
                ' parse, "1" gives True and "0" gives False. Other text throws
                ' InvalidCastException.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' This follows the same String pattern as getAddress. A first element holding Integer 42 reads
    ''' back as "42", so callers see text even when the element held a number.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getAddressFieldListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' An empty array is accepted here. The problem only shows when Result indexes slot 0 and
        ''' throws IndexOutOfRangeException.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor validates nothing, so a Nothing or empty array with no error gives an
        ''' object whose Result cannot be read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The getter changes no stored state, so repeated reads give equal values as long as the
        ''' shared array is not changed.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' An exception thrown here inside a completion handler propagates out of that
                ' handler to the code that raised the event.
                Me.RaiseExceptionIfNecessary
                ' A Double 1.5 element converts using the current culture. It gives "1.5" under a
                ' culture with a period decimal separator and "1,5" under one with a comma.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' If this call itself fails, Result throws rather than returning detail text, so the exception
    ''' has to be handled here too.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getErrorDetailCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Result reads this field and never writes it.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception becomes the base class's Error. If it is set, Result is unreadable whatever
        ''' results holds.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A String element comes back as the same reference, so comparing it with Is against the
        ''' stored element gives True.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Error and the thrown exception's InnerException are the same object, so either
                ' can be logged for the fault.
                Me.RaiseExceptionIfNecessary
                ' An element whose type has no String conversion, such as an Object array, throws
                ' InvalidCastException here.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The text reply of this call sits in slot 0 and is returned as a String with no further
    ''' processing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getExternalAddressLookupListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element types are not checked when stored. A mismatch only shows up as a conversion
        ''' error when Result is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' userState is not examined here. It passes straight to the base class and comes back
        ''' unchanged from UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' There is no setter, so a handler cannot replace the reply seen by other handlers of the
        ''' same event object.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' A new TargetInvocationException is created on each failing read, so two reads
                ' give two different wrapper objects around the same inner exception.
                Me.RaiseExceptionIfNecessary
                ' Boolean False in slot 0 reads back as "False", not as an empty String.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The same construction rules apply as for the other String results. A failed call may carry
    ''' no usable array, and the error check in Result guards against reading it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getExternalLookupTypesListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is the one element read. A two-element array such as {"x", "y"} yields "x".
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' cancelled and exception are independent flags here. Both may be set, and Result then
        ''' reports the error.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Each read converts slot 0 again. A non-String element therefore yields a new String on
        ''' every access.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Handlers that must not throw can test Error and Cancelled before reading this
                ' property.
                Me.RaiseExceptionIfNecessary
                ' Nothing in slot 0 gives Nothing, which String.IsNullOrEmpty treats the same as
                ' an empty reply.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The reply is a String. The class adds no checks on its content beyond the conversion from
    ''' Object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getExtractDataTypeLookupListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The constructor places no limit on the array length. Index 0 must exist only when Result
        ''' is read on a successful call.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The results argument is kept by reference, so the caller should not reuse that array for
        ''' another reply while this object is in use.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' If Cancelled is True and Error is Nothing, this throws InvalidOperationException
                ' and the conversion below never runs.
                Me.RaiseExceptionIfNecessary
                ' An Integer -7 element reads back as "-7". The sign is kept and no padding is
                ' added.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' This class wraps one String reply in the same way as its neighbours. The difference lies in
    ''' which call produces the results array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getMessageFieldListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The array is never resized or copied inside this class.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception may be any Exception type. The base class keeps it as given, and Result
        ''' rethrows it wrapped.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The String here is whatever slot 0 converts to. An empty String reply is returned as an
        ''' empty String.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Removing this check would let a cancelled call return whatever slot 0 happens to
                ' hold as though it were a valid reply.
                Me.RaiseExceptionIfNecessary
                ' A Char array element is not a Char, so the conversion rules for Char do not
                ' apply to it.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result is read-only and not cached. Each read checks the error again and converts the stored
    ''' element again.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getMessagePayloadCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is the single value that Result exposes.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The four parameters are the same as in every other constructor in this file, so one
        ''' creation routine can supply any of these classes.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The stored reference may be Nothing, and the object is still created. The failure is
            ' deferred to Result.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' On a failed call the stored slot is never touched, so its type and content have
                ' no effect on the exception raised.
                Me.RaiseExceptionIfNecessary
                ' A large String element is returned by reference and not copied, so reading
                ' Result repeatedly costs no extra allocation.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reading Result follows the order used throughout this file: the error and cancellation check
    ''' first, then conversion of slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getMessageStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Writes by the caller to this array after construction are visible to later reads of
        ''' Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The parameters go first to the base class and then to the field, and no other work is
        ''' done.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' A caller that catches the exception here can still read Error directly without a
                ' second throw.
                Me.RaiseExceptionIfNecessary
                ' Integer 0 in slot 0 reads back as "0", which is not Nothing and not empty.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The conversion here returns text. Any structure inside that text is left to the caller to
    ''' interpret.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getStatusListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Index 0 is read by position, so the reply value must be the first element.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Creating this object performs no conversion. Type errors surface only on the first read
        ''' of Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' A read after a successful call never throws at this point, whatever the array
                ' holds.
                Me.RaiseExceptionIfNecessary
                ' For an empty array the read throws IndexOutOfRangeException here, because the
                ' check above looks only at Error and Cancelled.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' This is one more String-typed reply holder, built and read in the same way as the others in
    ''' this file.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getSearchTypesListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply lives only here, and the base class knows nothing about it.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' results, exception and cancelled together decide whether Result returns or throws.
        ''' userState has no effect on that.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Where several handlers share this object, each read runs the check again, so
                ' each handler sees its own exception.
                Me.RaiseExceptionIfNecessary
                ' A Double 2.0 element converts to "2", without a trailing decimal part.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' UserState returns the object given to this constructor unchanged, which lets one handler
    ''' tell overlapping calls apart.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class initialiseCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The single stored slot is the text reply.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The stored userState is the same reference passed in, so reference comparison with the
        ''' caller's token works.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' No defensive copy is taken here. The caller's array and this field point at the same
            ' elements.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' This is the same String read as in the other classes. Cancellation or error prevent any
        ''' value from being returned.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Error is checked before Cancelled, so an error raised on the way to cancelling
                ' is what the caller sees.
                Me.RaiseExceptionIfNecessary
                ' Boolean True in slot 0 reads back as "True", with a capital T.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' This is the one class in this file whose reply is numeric. Conversion failures here include
    ''' overflow, which the String and Boolean classes do not produce.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class invokeSendReceiveCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 may hold an Integer, a String of digits or another numeric type. Result converts
        ''' any of these to Integer.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' As with every class here, nothing is converted until Result is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' A later change of slot 0 from 5 to 6 in the shared array changes Result from 5 to 6.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' This is the only Integer result in this file. Nothing in the first slot reads as 0,
        ''' which cannot be told apart from a real 0 reply.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                ' Boolean True in slot 0 converts to -1, following Visual Basic rules, and False
                ' converts to 0. A Long 3000000000 throws OverflowException.
                Me.RaiseExceptionIfNecessary
                ' A String element is parsed as a number using the current culture and rounded
                ' half to even; for example, "2.5" gives 2 and "3.5" gives 4. Values outside the
                ' Int32 range throw OverflowException, and non-numeric text throws
                ' InvalidCastException.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The result is exposed as a String, so any list content arrives as one text value and is not
    ''' split here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class listAddressesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only the reference is held. The array's lifetime is shared with the code that created
        ''' it.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' A Nothing results argument is allowed when exception is set, because Result throws
        ''' before touching it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A successful call with slot 0 set to Nothing returns Nothing from this property, not an
        ''' exception.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' If this line is moved below the return, a failed call may return stale or
                ' missing data instead of throwing.
                Me.RaiseExceptionIfNecessary
                ' A Single 0.5 element converts to "0.5" under a culture with a period decimal
                ' separator.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same single-String reply pattern. The class does not split or parse the returned text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class listCategoriesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Elements beyond index 0 stay in the array but are never read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Each instance is built once per completed call. The constructor runs no logic beyond
        ''' storing its inputs.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Getter only, and no caching field exists, so each access goes back to the array.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' The thrown exception replaces any value, and a caller gets either the reply or
                ' an exception, never both.
                Me.RaiseExceptionIfNecessary
                ' Strings pass through as is, so leading or trailing spaces in the reply are kept.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' This holds a String reply read through the same error-first getter as the other classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class listFoldersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The array reference is assigned once, in the constructor.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' cancelled False and exception Nothing mean Result will try to read slot 0.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' No locking is used. Reads from several threads see whatever the shared array holds at
        ''' that moment.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Catching TargetInvocationException here and reading InnerException gives the
                ' call's own fault.
                Me.RaiseExceptionIfNecessary
                ' A Byte 255 element converts to "255", using its decimal value.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The reply is returned as a single String. The class does not turn it into separate items.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class listMessagesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This field is the sole holder of the reply inside the object.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' userState Nothing is allowed, and UserState then returns Nothing.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' No default value is substituted. Nothing in slot 0 gives Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Repeated reads of a failed result throw each time, so the exception must be
                ' handled at every read, not just the first.
                Me.RaiseExceptionIfNecessary
                ' A Short -1 element reads back as "-1".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' When Error is set, Result cannot be read without an exception. Checking Error or Cancelled
    ''' first avoids a throw inside the completion handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class queueCDAPackageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The array is kept as passed and not examined until Result is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor does not check the array against exception, so a failed call can still
        ''' carry a filled array that Result will not expose.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The reference assignment means no per-element cost, whatever the array size.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Error and Cancelled are both ruled out before any value is returned.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' InvalidOperationException here means Cancelled was True and Error was Nothing.
                Me.RaiseExceptionIfNecessary
                ' The result is text, so a caller needing a number or flag must parse it
                ' separately.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' This class follows the file's single-slot String pattern without differences.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class queueHL7DocumentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only index 0 matters, and the array length is otherwise unchecked.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The exception argument is stored by the base class, not by this class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Read-only and computed on demand, so the value depends on the array at the moment of
        ''' reading.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' After a successful call this does nothing and control falls through to the
                ' conversion.
                Me.RaiseExceptionIfNecessary
                ' A String "" element is returned as "", distinct from Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The reply is one String. A caller interpreting it as success or failure must do so on the
    ''' returned text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class removeAddressCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array is held by reference and may be shared with its creator.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Each argument is stored without change; nothing is normalised or trimmed.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' There is no overload or parameter, and the property always reads index 0.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Because the error check comes first, a failed call with a Nothing array still
                ' reports the real error.
                Me.RaiseExceptionIfNecessary
                ' Nothing converts to Nothing, and any String element is returned unchanged.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The retrieved content is exposed as one String converted from slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class retrieveMessageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Other fields of the reply are not kept separately; everything comes from this array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' No conversion runs during construction, so building the object cannot fail on the
        ''' reply's type.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Large replies are returned by reference when slot 0 is already a String, with no copy
        ''' made.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' A handler that reads Result without a Try block lets the error escape from the
                ' handler.
                Me.RaiseExceptionIfNecessary
                ' An element that cannot be converted to String throws InvalidCastException, which
                ' is distinct from the wrapped service error.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Each new-message reply is returned as a single String, with no splitting in this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class retrieveNewMessagesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Result reads slot 0 only; later slots are ignored.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' A cancelled call can be created with a Nothing array because Result never reaches the
        ''' index read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Each read converts slot 0 afresh, so changes to the shared array show on the next read.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' With Error set, this throws before slot 0 is read, whatever its type.
                Me.RaiseExceptionIfNecessary
                ' A Long 10 element reads back as "10".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Cancellation takes precedence over any stored value. A cancelled call throws on read even if
    ''' a reply had already been placed in the array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class setMessageStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The field keeps the reply array for the life of the object.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' A cancelled call may still pass a filled results array; the base class flag decides what
        ''' Result does.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' This assignment does not copy the array, so later edits by the caller are visible.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A String property, so a numeric or Boolean reply arrives as its text form.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' When both Error and Cancelled are set, TargetInvocationException is thrown, not
                ' InvalidOperationException.
                Me.RaiseExceptionIfNecessary
                ' A Char "Y"c element reads back as "Y".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Nothing in the first slot is returned as Nothing, so callers should test for it before using
    ''' String members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class switchUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array is kept as given.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' No argument is checked, and all four are accepted as Nothing.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' After this assignment the object holds no other reply state.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' This must run before any use of the returned String, because it is what reports
                ' an error.
                Me.RaiseExceptionIfNecessary
                ' A Decimal element converts using the current culture's decimal separator.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The reply is read as one String from slot 0, in the same way as the other String classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class updateAddressBookCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Result reads index 0 of this field.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception Nothing and cancelled False together let Result reach the array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' No setter exists, so the value cannot be changed through this object.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Each failing read throws again, so logging here once per read would log
                ' duplicates.
                Me.RaiseExceptionIfNecessary
                ' Integer 1 reads back as "1", which is text and not a flag.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same single-String reply shape as the other update results in this file.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class updateArgusServiceCategoriesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Any array length is stored, and index 0 is required only for a successful read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The base class receives exception, cancelled and userState in that order.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The String returned is whatever slot 0 converts to, with no trimming.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' A cancelled call cannot return a value here, even one already stored.
                Me.RaiseExceptionIfNecessary
                ' A Nothing array on a successful call throws NullReferenceException at this line.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' An empty String reply passes through unchanged. Only Nothing and non-String values go
    ''' through conversion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class queueDocumentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The single reply slot is held here.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor never throws on its inputs, because it only stores them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array reference is kept so that Result can read slot 0 later.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Each read re-checks Error and Cancelled before converting.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' A failed call throws here on every access, not just the first.
                Me.RaiseExceptionIfNecessary
                ' Boolean False converts to "False", so a flag reply becomes text.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' This is a String reply holder, built and read in the same way as queueDocument above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class queueDocumentWithFileNameCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds the reply; other slots are unused.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The same four parameters in the same order as every constructor here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The reference is stored, and no element is read at construction time.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Result converts slot 0 on every read.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' The error check precedes the index read, so a Nothing array on a failed call
                ' does not hide the error.
                Me.RaiseExceptionIfNecessary
                ' An Integer 0 element gives "0", which callers must not confuse with an empty
                ' reply.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The reply is one String read from the first slot.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class queueApplicationAcknowledgementCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The field is assigned once and then only read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' userState comes back from UserState as the same object reference.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The caller's array becomes this object's reply store without copying.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' No caching, so each read depends on the current content of the array.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' InvalidOperationException from this line means the call was cancelled.
                Me.RaiseExceptionIfNecessary
                ' A String element passes through unchanged, including any line breaks it
                ' contains.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same single-String reply handling as the other classes in this file.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class resendMessageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array is kept by reference.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' A successful call must pass an array with at least one element, or Result will throw on
        ''' read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Nothing is derived from the array here; it is stored as is.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' This property has no parameters and reads index 0 in every case.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' A handler can avoid this throw by testing Error and Cancelled first.
                Me.RaiseExceptionIfNecessary
                ' An Object array element cannot convert to String and throws
                ' InvalidCastException.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The forwarded reply arrives as one String in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class forwardMessageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Elements after index 0 are never read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception and cancelled are not checked against each other; the base class keeps both as
        ''' given.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is shared with its creator from this point on.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Result returns text or throws, and never returns a default on failure.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Both a failure and a cancellation stop the read here.
                Me.RaiseExceptionIfNecessary
                ' Nothing in slot 0 gives Nothing, and callers should test for it before calling
                ' String methods.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The reply is read as a Boolean, so a non-Boolean String reply can throw InvalidCastException
    ''' on read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class connectUserToDatabaseCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds the Boolean reply.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' No conversion runs at construction, so a bad reply type is only found when Result is
        ''' read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored by reference, so setting slot 0 to False after construction makes Result
            ' return False.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' This uses the same Boolean conversion as disconnectFromAPI. A missing value reads as
        ''' False, so a False here does not by itself show that the reply carried a value.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' A cancelled call throws here before any Boolean value is produced.
                Me.RaiseExceptionIfNecessary
                ' A numeric element converts as nonzero to True and zero to False; for example,
                ' Integer 2 gives True. Text such as "yes" throws InvalidCastException.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The reply here is a String read from slot 0 after the usual error check.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class queueArgusWordDocumentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array is held as given.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' All arguments are stored without checks.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is not copied, so the caller must keep it unchanged if Result must stay
            ' stable.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Each read converts slot 0 again.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Each read throws a fresh TargetInvocationException wrapping the same Error.
                Me.RaiseExceptionIfNecessary
                ' A Double 0.25 element converts to "0.25" under a culture with a period decimal
                ' separator.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The first reply slot is returned as it was stored. This class does no parsing or validation
    ''' of its content.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class searchForPatientIHICompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply is stored as an array, and slot 0 is the returned value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' A failed call may pass Nothing for results without harm, since Result checks Error
        ''' first.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The stored reference is the caller's array itself.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Repeated reads give equal Strings while the array is unchanged.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' A successful call lets control pass to the index read below.
                Me.RaiseExceptionIfNecessary
                ' A String element comes back by reference with no change.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The reply is one String from slot 0, read in the same way as the other String classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getArgusWordAddressesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array is held by reference.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Creation runs no conversion and cannot fail on the reply's content.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The stored array may be empty, and Result then throws IndexOutOfRangeException on a
            ' successful call.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Result converts slot 0 on each access.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' This runs on every read, so each failing read throws again.
                Me.RaiseExceptionIfNecessary
                ' An Integer 3 element reads back as "3".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Catching TargetInvocationException around Result and reading its InnerException gives the
    ''' fault raised by the call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class searchHPDForHPIICompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The fault raised by the call stays available through Error without reading Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception becomes Error in the base class, and Result rethrows it wrapped.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is shared with its creator.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The String returned is slot 0 after conversion.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' If Error is Nothing and Cancelled is False, this returns and the read continues.
                Me.RaiseExceptionIfNecessary
                ' Nothing gives Nothing, and an empty String gives an empty String.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class testOPCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is read as a Boolean.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The arguments are stored as passed.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is kept by reference, and slot 0 is read only when Result is accessed.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A String "False" in slot 0 gives False and "True" gives True, in any letter case.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' When Error is set, this throws TargetInvocationException even if Cancelled is
                ' also True.
                Me.RaiseExceptionIfNecessary
                ' After a cancelled call, this throws InvalidOperationException before the
                ' conversion runs, even if the first slot holds True.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
End Namespace
