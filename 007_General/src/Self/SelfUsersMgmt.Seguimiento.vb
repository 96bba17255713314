' Client-side proxy calls to a remote SOAP service, sent in RPC style by the
' SoapHttpClientProtocol base class. Each operation takes a user id or a login plus a course id,
' except the password change, which takes a login and a new password. Most operations have a
' blocking function that passes its arguments to Invoke and casts the first value returned. Their
' short Async overload forwards with no user state, and their long Async overload stores a
' completion callback and calls InvokeAsync. A private handler then turns the base-class result
' into a typed Completed event. The stored callbacks are per-instance fields reused by every async
' call of the same operation, and an event is raised only if a handler is attached when the call
' finishes.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Self
    
    Partial Public Class SelfUsersMgmt
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub SOAPChangeUserPWDByLoginAsync(ByVal sLogin As String, ByVal sNewPass As String, ByVal userState As Object)
            ' The callback delegate is created on the first async call only and kept in the
            ' instance field, so later calls reuse the same delegate instead of allocating a new
            ' one each time.
            If (Me.SOAPChangeUserPWDByLoginOperationCompleted Is Nothing) Then
                ' AddressOf binds the private handler to this instance, so completions for this
                ' operation always come back to this proxy object and raise its own event.
                Me.SOAPChangeUserPWDByLoginOperationCompleted = AddressOf Me.OnSOAPChangeUserPWDByLoginOperationCompleted
            End If
            ' The string must match the proxy method name that carries the SOAP action, and the
            ' array order must match its parameters (login first, then new password). Transport or
            ' SOAP faults are not thrown here; they arrive later in the Error property seen by the
            ' handler.
            Me.InvokeAsync("SOAPChangeUserPWDByLogin", New Object() {sLogin, sNewPass}, Me.SOAPChangeUserPWDByLoginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync posts this callback through the synchronization context captured when the
        ''' call started, so in a UI or ASP.NET context the event is raised on that context rather
        ''' than on a worker thread.
        ''' </summary>
        Private Sub OnSOAPChangeUserPWDByLoginOperationCompleted(ByVal arg As Object)
            ' SOAPChangeUserPWDByLoginCompletedEvent is the backing delegate field that Visual
            ' Basic declares implicitly for the event. It is Nothing while no handler is attached,
            ' and in that case the completion is dropped silently with no event args built.
            If (Not (Me.SOAPChangeUserPWDByLoginCompletedEvent) Is Nothing) Then
                ' The base class always passes an InvokeCompletedEventArgs to this callback, so
                ' the direct cast is expected to succeed; the object carries Results, Error,
                ' Cancelled and UserState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A plain AsyncCompletedEventArgs is used because this operation returns no value;
                ' a handler learns success only by finding Error empty and Cancelled false.
                RaiseEvent SOAPChangeUserPWDByLoginCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetAccessUserToCourseById", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetAccessUserToCourseById(ByVal iUserId As Integer, ByVal iCourseId As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' Invoke blocks until the response is read and throws on a SOAP fault or transport
            ' error. It returns the deserialized return value and out values, with the return
            ' value at index 0.
            Dim results() As Object = Me.Invoke("SOAPGetAccessUserToCourseById", New Object() {iUserId, iCourseId})
            ' CType from Object to String makes no parse or format change: a string result passes
            ' through, and a Nothing result stays Nothing, so callers should allow for it.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SOAPGetAccessUserToCourseByIdAsync(ByVal iUserId As Integer, ByVal iCourseId As Integer)
            ' Passing Nothing as user state means a handler cannot tell apart several pending
            ' calls started through this overload; use the three-argument form to tag each call.
            Me.SOAPGetAccessUserToCourseByIdAsync(iUserId, iCourseId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPGetAccessUserToCourseByIdAsync(ByVal iUserId As Integer, ByVal iCourseId As Integer, ByVal userState As Object)
            ' Same lazy setup as the other operations: one callback field per operation, created
            ' on first use and shared by all later async calls on this instance.
            If (Me.SOAPGetAccessUserToCourseByIdOperationCompleted Is Nothing) Then
                Me.SOAPGetAccessUserToCourseByIdOperationCompleted = AddressOf Me.OnSOAPGetAccessUserToCourseByIdOperationCompleted
            End If
            ' Arguments travel in the order user id, course id, matching the parameter order of
            ' the synchronous method with the same name.
            Me.InvokeAsync("SOAPGetAccessUserToCourseById", New Object() {iUserId, iCourseId}, Me.SOAPGetAccessUserToCourseByIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous call for the id-based course access query ends, whether it
        ''' succeeded, failed or was cancelled.
        ''' </summary>
        Private Sub OnSOAPGetAccessUserToCourseByIdOperationCompleted(ByVal arg As Object)
            ' With no subscriber to SOAPGetAccessUserToCourseByIdCompleted the result is
            ' discarded, so attach the handler before starting the call.
            If (Not (Me.SOAPGetAccessUserToCourseByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event args receive the raw Results array along with the error,
                ' cancellation flag and caller state, so a handler reads the string outcome from
                ' them instead of from Invoke.
                RaiseEvent SOAPGetAccessUserToCourseByIdCompleted(Me, New SOAPGetAccessUserToCourseByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetAccessUserToCourseByLogin", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetAccessUserToCourseByLogin(ByVal sLogin As String, ByVal iCourseId As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' Login variant of the previous query: the login string is sent as given, with no
            ' trimming or checking on this side, alongside the course id.
            Dim results() As Object = Me.Invoke("SOAPGetAccessUserToCourseByLogin", New Object() {sLogin, iCourseId})
            ' The string at index 0 is returned as is; a Nothing result stays Nothing after the
            ' cast.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SOAPGetAccessUserToCourseByLoginAsync(ByVal sLogin As String, ByVal iCourseId As Integer)
            ' Convenience overload with no user state; completions from several such calls reach
            ' the same handler with UserState set to Nothing.
            Me.SOAPGetAccessUserToCourseByLoginAsync(sLogin, iCourseId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPGetAccessUserToCourseByLoginAsync(ByVal sLogin As String, ByVal iCourseId As Integer, ByVal userState As Object)
            ' Callback field for the login-based course access query, set once and then reused.
            If (Me.SOAPGetAccessUserToCourseByLoginOperationCompleted Is Nothing) Then
                Me.SOAPGetAccessUserToCourseByLoginOperationCompleted = AddressOf Me.OnSOAPGetAccessUserToCourseByLoginOperationCompleted
            End If
            ' Login goes first and course id second; that order must match the synchronous method
            ' signature, or the request is built from misaligned values.
            Me.InvokeAsync("SOAPGetAccessUserToCourseByLogin", New Object() {sLogin, iCourseId}, Me.SOAPGetAccessUserToCourseByLoginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for the login-based course access query, running on the context captured
        ''' by InvokeAsync.
        ''' </summary>
        Private Sub OnSOAPGetAccessUserToCourseByLoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPGetAccessUserToCourseByLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args carry Results plus the error, cancellation and state. When Error
                ' is set, reading the result in the handler is not meaningful.
                RaiseEvent SOAPGetAccessUserToCourseByLoginCompleted(Me, New SOAPGetAccessUserToCourseByLoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetNumberAccessToForumsBy" & _ 
            "Id", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetNumberAccessToForumsById(ByVal iUserId As Integer, ByVal iCourseId As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' Same blocking call pattern, but this operation's declared return type is Integer, so
            ' the value at index 0 is expected to be a number.
            Dim results() As Object = Me.Invoke("SOAPGetNumberAccessToForumsById", New Object() {iUserId, iCourseId})
            ' Converting a Nothing object to Integer with CType yields 0 in Visual Basic, so a
            ' missing result would look the same as a real count of zero.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SOAPGetNumberAccessToForumsByIdAsync(ByVal iUserId As Integer, ByVal iCourseId As Integer)
            ' Forwards to the three-argument overload with Nothing as the caller state.
            Me.SOAPGetNumberAccessToForumsByIdAsync(iUserId, iCourseId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPGetNumberAccessToForumsByIdAsync(ByVal iUserId As Integer, ByVal iCourseId As Integer, ByVal userState As Object)
            ' The forum count by id has its own callback field, so completions from different
            ' operations never share a handler.
            If (Me.SOAPGetNumberAccessToForumsByIdOperationCompleted Is Nothing) Then
                Me.SOAPGetNumberAccessToForumsByIdOperationCompleted = AddressOf Me.OnSOAPGetNumberAccessToForumsByIdOperationCompleted
            End If
            ' User id then course id, in the same order as the synchronous function with this
            ' name.
            Me.InvokeAsync("SOAPGetNumberAccessToForumsById", New Object() {iUserId, iCourseId}, Me.SOAPGetNumberAccessToForumsByIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the raw completion for the id-based forum count into the operation's typed
        ''' Completed event.
        ''' </summary>
        Private Sub OnSOAPGetNumberAccessToForumsByIdOperationCompleted(ByVal arg As Object)
            ' The handler list is checked at completion time, not at call time, so a handler
            ' attached while the request is in flight still receives the event.
            If (Not (Me.SOAPGetNumberAccessToForumsByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The integer result stays inside the Results array passed to the typed args; the
                ' conversion to Integer happens there, not in this proxy method.
                RaiseEvent SOAPGetNumberAccessToForumsByIdCompleted(Me, New SOAPGetNumberAccessToForumsByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetNumberAccessToForumByLog" & _ 
            "in", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetNumberAccessToForumByLogin(ByVal sLogin As String, ByVal iCourseId As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' The method name string is singular Forum here while the id variant says Forums; the
            ' string must equal this method's own name for Invoke to find its SOAP action.
            Dim results() As Object = Me.Invoke("SOAPGetNumberAccessToForumByLogin", New Object() {sLogin, iCourseId})
            ' As with the id variant, a Nothing result would become 0 under CType to Integer.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SOAPGetNumberAccessToForumByLoginAsync(ByVal sLogin As String, ByVal iCourseId As Integer)
            ' No-state overload; supply state through the longer overload when several requests
            ' run at once.
            Me.SOAPGetNumberAccessToForumByLoginAsync(sLogin, iCourseId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPGetNumberAccessToForumByLoginAsync(ByVal sLogin As String, ByVal iCourseId As Integer, ByVal userState As Object)
            ' Lazily created callback for the login-based forum count, kept for every later call
            ' on this proxy instance.
            If (Me.SOAPGetNumberAccessToForumByLoginOperationCompleted Is Nothing) Then
                Me.SOAPGetNumberAccessToForumByLoginOperationCompleted = AddressOf Me.OnSOAPGetNumberAccessToForumByLoginOperationCompleted
            End If
            ' Sends login and course id in that order, with the caller state handed back unchanged
            ' in the completion.
            Me.InvokeAsync("SOAPGetNumberAccessToForumByLogin", New Object() {sLogin, iCourseId}, Me.SOAPGetNumberAccessToForumByLoginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the login-based forum count.
        ''' </summary>
        Private Sub OnSOAPGetNumberAccessToForumByLoginOperationCompleted(ByVal arg As Object)
            ' Skips all work when no handler has subscribed to the matching Completed event.
            If (Not (Me.SOAPGetNumberAccessToForumByLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed through unchanged, so a failed call still raises
                ' the event and the handler must check Error first.
                RaiseEvent SOAPGetNumberAccessToForumByLoginCompleted(Me, New SOAPGetNumberAccessToForumByLoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetPostsAndForumsUserPerC" & _ 
            "ourseById", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetPostsAndForumsUserPerCourseById(ByVal iUserId As Integer, ByVal iCourseId As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' Returns a string; the response is described only as a string here, and any structure
            ' inside it is left for callers to interpret.
            Dim results() As Object = Me.Invoke("SOAPGetPostsAndForumsUserPerCourseById", New Object() {iUserId, iCourseId})
            ' The cast passes the string through unchanged, and a Nothing result stays Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SOAPGetPostsAndForumsUserPerCourseByIdAsync(ByVal iUserId As Integer, ByVal iCourseId As Integer)
            ' Forwards with Nothing for user state.
            Me.SOAPGetPostsAndForumsUserPerCourseByIdAsync(iUserId, iCourseId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPGetPostsAndForumsUserPerCourseByIdAsync(ByVal iUserId As Integer, ByVal iCourseId As Integer, ByVal userState As Object)
            ' One callback field per operation name; this one serves only the id-based posts and
            ' forums query.
            If (Me.SOAPGetPostsAndForumsUserPerCourseByIdOperationCompleted Is Nothing) Then
                Me.SOAPGetPostsAndForumsUserPerCourseByIdOperationCompleted = AddressOf Me.OnSOAPGetPostsAndForumsUserPerCourseByIdOperationCompleted
            End If
            ' The argument array is built fresh on each call, so later changes to the caller's
            ' variables do not affect a request already queued.
            Me.InvokeAsync("SOAPGetPostsAndForumsUserPerCourseById", New Object() {iUserId, iCourseId}, Me.SOAPGetPostsAndForumsUserPerCourseByIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the id-based posts and forums query.
        ''' </summary>
        Private Sub OnSOAPGetPostsAndForumsUserPerCourseByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPGetPostsAndForumsUserPerCourseByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the typed event with the Results array, leaving extraction of the string
                ' result to the typed args.
                RaiseEvent SOAPGetPostsAndForumsUserPerCourseByIdCompleted(Me, New SOAPGetPostsAndForumsUserPerCourseByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetPostsAndForumsUserPerC" & _ 
            "ourseByLogin", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetPostsAndForumsUserPerCourseByLogin(ByVal sLogin As String, ByVal iCourseId As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' Login-based twin of the previous query, posting login and course id to the service.
            Dim results() As Object = Me.Invoke("SOAPGetPostsAndForumsUserPerCourseByLogin", New Object() {sLogin, iCourseId})
            ' Returns index 0 as a string; the value may be Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SOAPGetPostsAndForumsUserPerCourseByLoginAsync(ByVal sLogin As String, ByVal iCourseId As Integer)
            ' Nothing as user state, so concurrent calls through this overload are
            ' indistinguishable in the handler.
            Me.SOAPGetPostsAndForumsUserPerCourseByLoginAsync(sLogin, iCourseId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPGetPostsAndForumsUserPerCourseByLoginAsync(ByVal sLogin As String, ByVal iCourseId As Integer, ByVal userState As Object)
            ' The callback is assigned only when the field is still Nothing, which keeps a single
            ' delegate for the instance's lifetime.
            If (Me.SOAPGetPostsAndForumsUserPerCourseByLoginOperationCompleted Is Nothing) Then
                Me.SOAPGetPostsAndForumsUserPerCourseByLoginOperationCompleted = AddressOf Me.OnSOAPGetPostsAndForumsUserPerCourseByLoginOperationCompleted
            End If
            ' Begins the request without blocking; the only result path is the Completed event.
            Me.InvokeAsync("SOAPGetPostsAndForumsUserPerCourseByLogin", New Object() {sLogin, iCourseId}, Me.SOAPGetPostsAndForumsUserPerCourseByLoginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the login-based posts and forums query.
        ''' </summary>
        Private Sub OnSOAPGetPostsAndForumsUserPerCourseByLoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPGetPostsAndForumsUserPerCourseByLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState comes back as the same object the caller passed, so it can be matched
                ' against the original request.
                RaiseEvent SOAPGetPostsAndForumsUserPerCourseByLoginCompleted(Me, New SOAPGetPostsAndForumsUserPerCourseByLoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetNumberAccessToChatById", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetNumberAccessToChatById(ByVal iUserId As Integer, ByVal iCourseId As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' Blocking integer query keyed by user id and course id.
            Dim results() As Object = Me.Invoke("SOAPGetNumberAccessToChatById", New Object() {iUserId, iCourseId})
            ' A Nothing result converts to 0 here, which hides whether the server returned a count
            ' at all.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SOAPGetNumberAccessToChatByIdAsync(ByVal iUserId As Integer, ByVal iCourseId As Integer)
            ' Short overload forwarding with Nothing as the caller state.
            Me.SOAPGetNumberAccessToChatByIdAsync(iUserId, iCourseId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPGetNumberAccessToChatByIdAsync(ByVal iUserId As Integer, ByVal iCourseId As Integer, ByVal userState As Object)
            ' Per-operation callback field for the id-based chat count, created on the first async
            ' use.
            If (Me.SOAPGetNumberAccessToChatByIdOperationCompleted Is Nothing) Then
                Me.SOAPGetNumberAccessToChatByIdOperationCompleted = AddressOf Me.OnSOAPGetNumberAccessToChatByIdOperationCompleted
            End If
            ' Parameter order user id, course id, as in the synchronous method.
            Me.InvokeAsync("SOAPGetNumberAccessToChatById", New Object() {iUserId, iCourseId}, Me.SOAPGetNumberAccessToChatByIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the id-based chat count.
        ''' </summary>
        Private Sub OnSOAPGetNumberAccessToChatByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPGetNumberAccessToChatByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Typed args wrap Results, Error, Cancelled and UserState for subscribers of the
                ' chat-count event.
                RaiseEvent SOAPGetNumberAccessToChatByIdCompleted(Me, New SOAPGetNumberAccessToChatByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetNumberAccessToChatByLogi" & _ 
            "n", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetNumberAccessToChatByLogin(ByVal sLogin As String, ByVal iCourseId As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' Login variant of the chat count; the trailing "n" of the SOAP action is split across
            ' two string pieces that are joined, so the full action text must stay intact.
            Dim results() As Object = Me.Invoke("SOAPGetNumberAccessToChatByLogin", New Object() {sLogin, iCourseId})
            ' Same Integer cast, so a Nothing result becomes 0.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SOAPGetNumberAccessToChatByLoginAsync(ByVal sLogin As String, ByVal iCourseId As Integer)
            ' Forwards with Nothing for user state.
            Me.SOAPGetNumberAccessToChatByLoginAsync(sLogin, iCourseId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPGetNumberAccessToChatByLoginAsync(ByVal sLogin As String, ByVal iCourseId As Integer, ByVal userState As Object)
            ' Lazily stores the callback for the login-based chat count.
            If (Me.SOAPGetNumberAccessToChatByLoginOperationCompleted Is Nothing) Then
                Me.SOAPGetNumberAccessToChatByLoginOperationCompleted = AddressOf Me.OnSOAPGetNumberAccessToChatByLoginOperationCompleted
            End If
            ' Starts the asynchronous request with login and course id in signature order.
            Me.InvokeAsync("SOAPGetNumberAccessToChatByLogin", New Object() {sLogin, iCourseId}, Me.SOAPGetNumberAccessToChatByLoginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the login-based chat count.
        ''' </summary>
        Private Sub OnSOAPGetNumberAccessToChatByLoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPGetNumberAccessToChatByLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when a handler exists; otherwise the count and any error are
                ' discarded.
                RaiseEvent SOAPGetNumberAccessToChatByLoginCompleted(Me, New SOAPGetNumberAccessToChatByLoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetAllMakedExamsForUserPer" & _ 
            "CourseById", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetAllMakedExamsForUserPerCourseById(ByVal iUserId As Integer, ByVal iCourseId As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' Blocking string query for exams by user id and course id; the spelling Maked must
            ' match the service method name exactly.
            Dim results() As Object = Me.Invoke("SOAPGetAllMakedExamsForUserPerCourseById", New Object() {iUserId, iCourseId})
            ' Returns the first element as a string, which may be Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SOAPGetAllMakedExamsForUserPerCourseByIdAsync(ByVal iUserId As Integer, ByVal iCourseId As Integer)
            ' No-state forwarding overload.
            Me.SOAPGetAllMakedExamsForUserPerCourseByIdAsync(iUserId, iCourseId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPGetAllMakedExamsForUserPerCourseByIdAsync(ByVal iUserId As Integer, ByVal iCourseId As Integer, ByVal userState As Object)
            ' Callback field specific to the id-based completed-exams query.
            If (Me.SOAPGetAllMakedExamsForUserPerCourseByIdOperationCompleted Is Nothing) Then
                Me.SOAPGetAllMakedExamsForUserPerCourseByIdOperationCompleted = AddressOf Me.OnSOAPGetAllMakedExamsForUserPerCourseByIdOperationCompleted
            End If
            ' User id then course id, as in the synchronous counterpart.
            Me.InvokeAsync("SOAPGetAllMakedExamsForUserPerCourseById", New Object() {iUserId, iCourseId}, Me.SOAPGetAllMakedExamsForUserPerCourseByIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the id-based completed-exams query.
        ''' </summary>
        Private Sub OnSOAPGetAllMakedExamsForUserPerCourseByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPGetAllMakedExamsForUserPerCourseByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args carry the raw Results array; the string result is read from them
                ' in the handler.
                RaiseEvent SOAPGetAllMakedExamsForUserPerCourseByIdCompleted(Me, New SOAPGetAllMakedExamsForUserPerCourseByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetAllMakedExamsForUserPer" & _ 
            "CourseByLogin", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetAllMakedExamsForUserPerCourseByLogin(ByVal sLogin As String, ByVal iCourseId As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' Login-based completed-exams query, returning a string from index 0 of the response.
            Dim results() As Object = Me.Invoke("SOAPGetAllMakedExamsForUserPerCourseByLogin", New Object() {sLogin, iCourseId})
            ' Nothing passes through the string cast unchanged.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SOAPGetAllMakedExamsForUserPerCourseByLoginAsync(ByVal sLogin As String, ByVal iCourseId As Integer)
            ' Forwards with Nothing as user state.
            Me.SOAPGetAllMakedExamsForUserPerCourseByLoginAsync(sLogin, iCourseId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPGetAllMakedExamsForUserPerCourseByLoginAsync(ByVal sLogin As String, ByVal iCourseId As Integer, ByVal userState As Object)
            ' Lazily creates and keeps the callback for the login-based completed-exams query.
            If (Me.SOAPGetAllMakedExamsForUserPerCourseByLoginOperationCompleted Is Nothing) Then
                Me.SOAPGetAllMakedExamsForUserPerCourseByLoginOperationCompleted = AddressOf Me.OnSOAPGetAllMakedExamsForUserPerCourseByLoginOperationCompleted
            End If
            ' The request begins without blocking, and errors surface only in the completion.
            Me.InvokeAsync("SOAPGetAllMakedExamsForUserPerCourseByLogin", New Object() {sLogin, iCourseId}, Me.SOAPGetAllMakedExamsForUserPerCourseByLoginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the login-based completed-exams query.
        ''' </summary>
        Private Sub OnSOAPGetAllMakedExamsForUserPerCourseByLoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPGetAllMakedExamsForUserPerCourseByLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the typed event only when a handler is attached at the moment of
                ' completion.
                RaiseEvent SOAPGetAllMakedExamsForUserPerCourseByLoginCompleted(Me, New SOAPGetAllMakedExamsForUserPerCourseByLoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGeAllNotMakedExamsForUse" & _ 
            "rPerCourseById", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGeAllNotMakedExamsForUserPerCourseById(ByVal iUserId As Integer, ByVal iCourseId As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' The operation name starts with SOAPGe, not SOAPGet, both here and in the SOAP
            ' action; the two must keep matching.
            Dim results() As Object = Me.Invoke("SOAPGeAllNotMakedExamsForUserPerCourseById", New Object() {iUserId, iCourseId})
            ' The string result is returned as is, so it may be Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SOAPGeAllNotMakedExamsForUserPerCourseByIdAsync(ByVal iUserId As Integer, ByVal iCourseId As Integer)
            ' Forwards to the three-argument overload with Nothing as state.
            Me.SOAPGeAllNotMakedExamsForUserPerCourseByIdAsync(iUserId, iCourseId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPGeAllNotMakedExamsForUserPerCourseByIdAsync(ByVal iUserId As Integer, ByVal iCourseId As Integer, ByVal userState As Object)
            ' Callback field for the id-based query of exams not yet taken, created once per
            ' instance.
            If (Me.SOAPGeAllNotMakedExamsForUserPerCourseByIdOperationCompleted Is Nothing) Then
                Me.SOAPGeAllNotMakedExamsForUserPerCourseByIdOperationCompleted = AddressOf Me.OnSOAPGeAllNotMakedExamsForUserPerCourseByIdOperationCompleted
            End If
            ' Arguments travel in the order user id then course id.
            Me.InvokeAsync("SOAPGeAllNotMakedExamsForUserPerCourseById", New Object() {iUserId, iCourseId}, Me.SOAPGeAllNotMakedExamsForUserPerCourseByIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the id-based not-taken-exams query.
        ''' </summary>
        Private Sub OnSOAPGeAllNotMakedExamsForUserPerCourseByIdOperationCompleted(ByVal arg As Object)
            ' Does nothing when no handler subscribes to the matching Completed event.
            If (Not (Me.SOAPGeAllNotMakedExamsForUserPerCourseByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the Results array, error, cancellation flag and caller state to the typed
                ' event args.
                RaiseEvent SOAPGeAllNotMakedExamsForUserPerCourseByIdCompleted(Me, New SOAPGeAllNotMakedExamsForUserPerCourseByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGeAllNotMakedExamsForUse" & _ 
            "rPerCourseByLogin", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGeAllNotMakedExamsForUserPerCourseByLogin(ByVal sLogin As String, ByVal iCourseId As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' Blocking login-based query for exams not yet taken, sharing the SOAPGe spelling with
            ' its id-based twin.
            Dim results() As Object = Me.Invoke("SOAPGeAllNotMakedExamsForUserPerCourseByLogin", New Object() {sLogin, iCourseId})
            ' Casts the first returned value to String; a Nothing result stays Nothing.
            Return CType(results(0),String)
        End Function
        
    End Class
    
End Namespace
