Option Strict Off
Option Explicit On

Imports System


''' <summary>
''' These delegates sit in the root LORRORIA namespace, apart from the like-named ones in
''' LORRORIA.ArgusWebServiceAPI_V2. Each e type is resolved from LORRORIA or the imported namespaces,
''' not from ArgusWebServiceAPI_V2. A Completed event and the handler attached to it must use
''' delegates from the same set. The two sets never convert to each other, and code importing
''' both namespaces needs qualified names to avoid ambiguity errors.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub getErrorDetailCompletedEventHandler(ByVal sender As Object, ByVal e As getErrorDetailCompletedEventArgs)

''' <summary>
''' This set is a subset of the ArgusWebServiceAPI_V2 delegates, listed alphabetically rather
''' than in that file's order. There is no entry here for testOP, searchHPDForHPII,
''' searchForPatientIHI, forwardMessage, queueArgusWordDocument, getAddress,
''' connectUserToDatabase, disconnectFromAPI, getAddressFieldList or getArgusWordAddresses.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub getExternalAddressLookupListCompletedEventHandler(ByVal sender As Object, ByVal e As getExternalAddressLookupListCompletedEventArgs)

''' <summary>
''' Only the type of e differs among these delegates, so a handler written for one Completed event
''' does not bind to another unless its e parameter is widened to Object.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub getExternalLookupTypesListCompletedEventHandler(ByVal sender As Object, ByVal e As getExternalLookupTypesListCompletedEventArgs)

''' <summary>
''' Relaxed delegate conversion in Visual Basic also lets AddressOf bind a Sub that declares no
''' parameters at all, when a handler needs neither sender nor e.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub getExtractDataTypeLookupListCompletedEventHandler(ByVal sender As Object, ByVal e As getExtractDataTypeLookupListCompletedEventArgs)

''' <summary>
''' The sender arrives typed as Object, so a handler that needs the raising object must cast it
''' itself: DirectCast throws InvalidCastException on a mismatch, while TryCast yields Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub getMessageFieldListCompletedEventHandler(ByVal sender As Object, ByVal e As getMessageFieldListCompletedEventArgs)

''' <summary>
''' As a Sub delegate it returns nothing, so anything produced by this call reaches the handler only
''' through the getMessagePayloadCompletedEventArgs instance.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub getMessagePayloadCompletedEventHandler(ByVal sender As Object, ByVal e As getMessagePayloadCompletedEventArgs)

''' <summary>
''' Several handlers may be combined on one event; the multicast delegate calls them in the order
''' they were added, and an exception thrown by one skips the handlers after it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub getMessageStatusCompletedEventHandler(ByVal sender As Object, ByVal e As getMessageStatusCompletedEventArgs)

''' <summary>
''' The delegate is Public and declared at namespace level, so renaming it or changing its e type
''' breaks any referencing code that names it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub getSearchTypesListCompletedEventHandler(ByVal sender As Object, ByVal e As getSearchTypesListCompletedEventArgs)

''' <summary>
''' This delegate pairs with getStatusListCompletedEventArgs, not with the args type of
''' getMessageStatus, so a strongly typed handler for one of them does not bind to the other.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub getStatusListCompletedEventHandler(ByVal sender As Object, ByVal e As getStatusListCompletedEventArgs)

''' <summary>
''' GeneratedCodeAttribute records the producing tool and version; analyzers commonly read it to
''' treat the declaration as generated and skip their warnings.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub getVersionCompletedEventHandler(ByVal sender As Object, ByVal e As getVersionCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub initialiseCompletedEventHandler(ByVal sender As Object, ByVal e As initialiseCompletedEventArgs)

''' <summary>
''' RemoveHandler detaches a handler only when given a delegate equal to the one added: the same
''' method and, for an instance method, the same target object.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub invokeSendReceiveCompletedEventHandler(ByVal sender As Object, ByVal e As invokeSendReceiveCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub listAddressesCompletedEventHandler(ByVal sender As Object, ByVal e As listAddressesCompletedEventArgs)

''' <summary>
''' RaiseEvent does nothing when no handler is attached, but calling a delegate variable that holds
''' Nothing directly throws NullReferenceException.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub listCategoriesCompletedEventHandler(ByVal sender As Object, ByVal e As listCategoriesCompletedEventArgs)

''' <summary>
''' A handler runs on whichever thread invokes the delegate; the declaration itself binds it to no
''' particular thread.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub listFoldersCompletedEventHandler(ByVal sender As Object, ByVal e As listFoldersCompletedEventArgs)

''' <summary>
''' A Sub lambda can serve as the handler, and its parameter types can be inferred from this
''' delegate, so e needs no explicit type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub listMessagesCompletedEventHandler(ByVal sender As Object, ByVal e As listMessagesCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub queueApplicationAcknowledgementCompletedEventHandler(ByVal sender As Object, ByVal e As queueApplicationAcknowledgementCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub queueCDAPackageCompletedEventHandler(ByVal sender As Object, ByVal e As queueCDAPackageCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub queueDocumentCompletedEventHandler(ByVal sender As Object, ByVal e As queueDocumentCompletedEventArgs)

''' <summary>
''' This delegate is a different type from queueDocumentCompletedEventHandler even though the two
''' names overlap, so a handler for one cannot be reused on the other's event.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub queueDocumentWithFileNameCompletedEventHandler(ByVal sender As Object, ByVal e As queueDocumentWithFileNameCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub queueHL7DocumentCompletedEventHandler(ByVal sender As Object, ByVal e As queueHL7DocumentCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub removeAddressCompletedEventHandler(ByVal sender As Object, ByVal e As removeAddressCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub resendMessageCompletedEventHandler(ByVal sender As Object, ByVal e As resendMessageCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub retrieveMessageCompletedEventHandler(ByVal sender As Object, ByVal e As retrieveMessageCompletedEventArgs)

''' <summary>
''' This delegate is distinct from retrieveMessageCompletedEventHandler, and each one carries its
''' own args type for e.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub retrieveNewMessagesCompletedEventHandler(ByVal sender As Object, ByVal e As retrieveNewMessagesCompletedEventArgs)

''' <summary>
''' This delegate takes setMessageStatusCompletedEventArgs, which is a separate type from the args
''' of getMessageStatus, so the two events cannot share a strongly typed handler.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub setMessageStatusCompletedEventHandler(ByVal sender As Object, ByVal e As setMessageStatusCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub switchUserCompletedEventHandler(ByVal sender As Object, ByVal e As switchUserCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub updateAddressBookCompletedEventHandler(ByVal sender As Object, ByVal e As updateAddressBookCompletedEventArgs)

''' <summary>
''' This delegate comes last in the alphabetical ordering, and adding a new delegate means keeping
''' the same sender and e shape so relaxed conversions behave the same way.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0")>  _
Public Delegate Sub updateArgusServiceCategoriesCompletedEventHandler(ByVal sender As Object, ByVal e As updateArgusServiceCategoriesCompletedEventArgs)
