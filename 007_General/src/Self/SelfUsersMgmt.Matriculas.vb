' Sends RPC-style SOAP calls to a remote service for operations that, by their names, look up a
' user's courses and per-course extra info, enrol and unenrol users, and create or delete an
' account. Each operation has a blocking method that packs its arguments into an Object array in
' signature order, passes them to the inherited Invoke, and casts the first returned element. Each
' Async pair works as one path: the shorter overload forwards Nothing as userState to the full
' one, which lazily stores a completion delegate in a per-operation field and then calls
' InvokeAsync. When a request finishes, the private callback wraps the InvokeCompletedEventArgs in
' event arguments and raises the matching Completed event, but only if a handler is attached.
' Those delegate fields and the event backing fields are the only state the methods share.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Self
    
    Partial Public Class SelfUsersMgmt
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The SoapRpcMethod attribute sets the SOAPAction value and the request and response
        ''' namespaces used to build and match RPC-encoded messages, so these strings must agree
        ''' with the service's description. SoapElement("Result") on the return type makes the proxy
        ''' read the answer from an element named Result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetStudentCoursesByLogin", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetStudentCoursesByLogin(ByVal sLogin As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' Invoke finds the SOAP metadata by the method name given as its first argument, so
            ' that string must stay identical to this method's name. The array {sLogin} becomes
            ' the call's single parameter. A SOAP fault or transport failure is thrown from here
            ' rather than returned.
            Dim results() As Object = Me.Invoke("SOAPGetStudentCoursesByLogin", New Object() {sLogin})
            ' Element 0 of the result array holds the Result value. If it is Nothing, CType yields
            ' Nothing for a String, so callers can get Nothing rather than an empty string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Calling this with "abc" is the same as calling the two-argument overload with ("abc",
        ''' Nothing), so the completion event carries a Nothing UserState.
        ''' </summary>
        Public Overloads Sub SOAPGetStudentCoursesByLoginAsync(ByVal sLogin As String)
            Me.SOAPGetStudentCoursesByLoginAsync(sLogin, Nothing)
        End Sub
        
        Public Overloads Sub SOAPGetStudentCoursesByLoginAsync(ByVal sLogin As String, ByVal userState As Object)
            ' The completion delegate is created on the first asynchronous call and reused
            ' afterwards. It must be set before InvokeAsync, or the result would never reach
            ' OnSOAPGetStudentCoursesByLoginOperationCompleted.
            If (Me.SOAPGetStudentCoursesByLoginOperationCompleted Is Nothing) Then
                Me.SOAPGetStudentCoursesByLoginOperationCompleted = AddressOf Me.OnSOAPGetStudentCoursesByLoginOperationCompleted
            End If
            ' InvokeAsync returns without waiting for the response. userState comes back unchanged
            ' in the completion arguments, which lets a caller tell several outstanding requests
            ' apart.
            Me.InvokeAsync("SOAPGetStudentCoursesByLogin", New Object() {sLogin}, Me.SOAPGetStudentCoursesByLoginOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPGetStudentCoursesByLoginOperationCompleted(ByVal arg As Object)
            ' The event's backing field is Nothing when no handler is subscribed. In that case no
            ' arguments are built and the finished call, including any error it carries, is
            ' dropped without notice.
            If (Not (Me.SOAPGetStudentCoursesByLoginCompletedEvent) Is Nothing) Then
                ' The parameter is typed Object to fit the callback delegate. The asynchronous
                ' machinery of SoapHttpClientProtocol passes an InvokeCompletedEventArgs here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into the operation's own
                ' arguments type. The event fires even when Error is set or the call was
                ' cancelled, so handlers must check those first.
                RaiseEvent SOAPGetStudentCoursesByLoginCompleted(Me, New SOAPGetStudentCoursesByLoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This follows the same contract as the login lookup, but the user is identified by an
        ''' Integer, which is serialized as an int parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetStudentCoursesByUserId", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetStudentCoursesByUserId(ByVal iUserId As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' For iUserId = 42 the request carries {42}, and the reply's Result element comes back
            ' as results(0).
            Dim results() As Object = Me.Invoke("SOAPGetStudentCoursesByUserId", New Object() {iUserId})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with a Nothing user state.
        ''' </summary>
        Public Overloads Sub SOAPGetStudentCoursesByUserIdAsync(ByVal iUserId As Integer)
            Me.SOAPGetStudentCoursesByUserIdAsync(iUserId, Nothing)
        End Sub
        
        Public Overloads Sub SOAPGetStudentCoursesByUserIdAsync(ByVal iUserId As Integer, ByVal userState As Object)
            If (Me.SOAPGetStudentCoursesByUserIdOperationCompleted Is Nothing) Then
                Me.SOAPGetStudentCoursesByUserIdOperationCompleted = AddressOf Me.OnSOAPGetStudentCoursesByUserIdOperationCompleted
            End If
            ' Each operation keeps its own delegate field, so completions of this call go only to
            ' SOAPGetStudentCoursesByUserIdCompleted, even when other operations are running at
            ' the same time.
            Me.InvokeAsync("SOAPGetStudentCoursesByUserId", New Object() {iUserId}, Me.SOAPGetStudentCoursesByUserIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPGetStudentCoursesByUserIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPGetStudentCoursesByUserIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Unlike the enrolment and removal operations below, this event passes
                ' invokeArgs.Results along, so the subscriber can read the returned string.
                RaiseEvent SOAPGetStudentCoursesByUserIdCompleted(Me, New SOAPGetStudentCoursesByUserIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a login plus a course id. Both travel as separate RPC parameters, in the order of
        ''' the signature.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetExtraInfoByLogin", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetExtraInfoByLogin(ByVal sLogin As String, ByVal iCourseId As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' SOAPGetExtraInfoByLogin("abc", 7) sends {"abc", 7}. The array is typed Object, so
            ' nothing checks at compile time that its order still matches the parameter list.
            Dim results() As Object = Me.Invoke("SOAPGetExtraInfoByLogin", New Object() {sLogin, iCourseId})
            ' As with the other string lookups, a Nothing first element turns into a Nothing
            ' return.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SOAPGetExtraInfoByLoginAsync(ByVal sLogin As String, ByVal iCourseId As Integer)
            ' Keeps a two-argument signature for callers that track nothing per request; the user
            ' state is forwarded as Nothing.
            Me.SOAPGetExtraInfoByLoginAsync(sLogin, iCourseId, Nothing)
        End Sub
        
        Public Overloads Sub SOAPGetExtraInfoByLoginAsync(ByVal sLogin As String, ByVal iCourseId As Integer, ByVal userState As Object)
            ' Lazy one-time assignment, so repeated asynchronous calls share one delegate
            ' instance.
            If (Me.SOAPGetExtraInfoByLoginOperationCompleted Is Nothing) Then
                Me.SOAPGetExtraInfoByLoginOperationCompleted = AddressOf Me.OnSOAPGetExtraInfoByLoginOperationCompleted
            End If
            Me.InvokeAsync("SOAPGetExtraInfoByLogin", New Object() {sLogin, iCourseId}, Me.SOAPGetExtraInfoByLoginOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPGetExtraInfoByLoginOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the completion is discarded here.
            If (Not (Me.SOAPGetExtraInfoByLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPGetExtraInfoByLoginCompleted(Me, New SOAPGetExtraInfoByLoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Id-based counterpart of the login extra-info lookup; both arguments are Integers.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetExtraInfoByUserId", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetExtraInfoByUserId(ByVal iUserId As Integer, ByVal iCourseId As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' For user 42 and course 7 the array is {42, 7}. Reversing it would silently query a
            ' different user and course, because both values are Integers.
            Dim results() As Object = Me.Invoke("SOAPGetExtraInfoByUserId", New Object() {iUserId, iCourseId})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SOAPGetExtraInfoByUserIdAsync(ByVal iUserId As Integer, ByVal iCourseId As Integer)
            Me.SOAPGetExtraInfoByUserIdAsync(iUserId, iCourseId, Nothing)
        End Sub
        
        ''' <summary>
        ''' The user state passes through InvokeAsync untouched and returns in the completion
        ''' arguments.
        ''' </summary>
        Public Overloads Sub SOAPGetExtraInfoByUserIdAsync(ByVal iUserId As Integer, ByVal iCourseId As Integer, ByVal userState As Object)
            If (Me.SOAPGetExtraInfoByUserIdOperationCompleted Is Nothing) Then
                Me.SOAPGetExtraInfoByUserIdOperationCompleted = AddressOf Me.OnSOAPGetExtraInfoByUserIdOperationCompleted
            End If
            Me.InvokeAsync("SOAPGetExtraInfoByUserId", New Object() {iUserId, iCourseId}, Me.SOAPGetExtraInfoByUserIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPGetExtraInfoByUserIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPGetExtraInfoByUserIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The arguments type receives the raw Results array, from which the subscriber
                ' gets the returned string.
                RaiseEvent SOAPGetExtraInfoByUserIdCompleted(Me, New SOAPGetExtraInfoByUserIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This enrolment call has no return value. The Sub finishes normally on success, and
        ''' failures come back only as exceptions.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPJoinUserToCoursesById", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPJoinUserToCoursesById(ByVal iUserId As Integer, ByVal sCoursesExpire As String, ByVal sExtraInfo As String)
            ' The value Invoke returns is discarded. sCoursesExpire and sExtraInfo are sent as
            ' text exactly as given; nothing here parses or checks them.
            Me.Invoke("SOAPJoinUserToCoursesById", New Object() {iUserId, sCoursesExpire, sExtraInfo})
        End Sub
        
        ''' <summary>
        ''' Convenience overload that sends the same three values with a Nothing user state.
        ''' </summary>
        Public Overloads Sub SOAPJoinUserToCoursesByIdAsync(ByVal iUserId As Integer, ByVal sCoursesExpire As String, ByVal sExtraInfo As String)
            Me.SOAPJoinUserToCoursesByIdAsync(iUserId, sCoursesExpire, sExtraInfo, Nothing)
        End Sub
        
        Public Overloads Sub SOAPJoinUserToCoursesByIdAsync(ByVal iUserId As Integer, ByVal sCoursesExpire As String, ByVal sExtraInfo As String, ByVal userState As Object)
            ' The delegate is set once per proxy instance and then reused.
            If (Me.SOAPJoinUserToCoursesByIdOperationCompleted Is Nothing) Then
                Me.SOAPJoinUserToCoursesByIdOperationCompleted = AddressOf Me.OnSOAPJoinUserToCoursesByIdOperationCompleted
            End If
            Me.InvokeAsync("SOAPJoinUserToCoursesById", New Object() {iUserId, sCoursesExpire, sExtraInfo}, Me.SOAPJoinUserToCoursesByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPJoinUserToCoursesByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPJoinUserToCoursesByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' There is no result to forward, so a plain AsyncCompletedEventArgs is used and
                ' invokeArgs.Results is ignored. Subscribers can only learn about errors,
                ' cancellation and the user state.
                RaiseEvent SOAPJoinUserToCoursesByIdCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds sCoursesStart ahead of sCoursesExpire. The attribute names its own SOAPAction, so
        ''' this is a separate remote operation, not an overload of the previous one.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPJoinUserToCoursesById2", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPJoinUserToCoursesById2(ByVal iUserId As Integer, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String)
            ' Four values in the order id, start, expire, extra info. They are matched by
            ' position, so the array must follow the signature exactly.
            Me.Invoke("SOAPJoinUserToCoursesById2", New Object() {iUserId, sCoursesStart, sCoursesExpire, sExtraInfo})
        End Sub
        
        Public Overloads Sub SOAPJoinUserToCoursesById2Async(ByVal iUserId As Integer, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String)
            ' Forwards all four values and a Nothing user state.
            Me.SOAPJoinUserToCoursesById2Async(iUserId, sCoursesStart, sCoursesExpire, sExtraInfo, Nothing)
        End Sub
        
        Public Overloads Sub SOAPJoinUserToCoursesById2Async(ByVal iUserId As Integer, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String, ByVal userState As Object)
            If (Me.SOAPJoinUserToCoursesById2OperationCompleted Is Nothing) Then
                Me.SOAPJoinUserToCoursesById2OperationCompleted = AddressOf Me.OnSOAPJoinUserToCoursesById2OperationCompleted
            End If
            ' Uses its own delegate field, separate from the three-parameter enrolment's field.
            Me.InvokeAsync("SOAPJoinUserToCoursesById2", New Object() {iUserId, sCoursesStart, sCoursesExpire, sExtraInfo}, Me.SOAPJoinUserToCoursesById2OperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPJoinUserToCoursesById2OperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPJoinUserToCoursesById2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises only status information, as with every other operation that has no return
                ' value.
                RaiseEvent SOAPJoinUserToCoursesById2Completed(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameters as the id-based enrolment, except that the user is identified by the
        ''' login string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPJoinUserToCourseByLogin", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPJoinUserToCourseByLogin(ByVal sLogin As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String)
            ' The array {sLogin, sCoursesExpire, sExtraInfo} mirrors the signature order.
            Me.Invoke("SOAPJoinUserToCourseByLogin", New Object() {sLogin, sCoursesExpire, sExtraInfo})
        End Sub
        
        Public Overloads Sub SOAPJoinUserToCourseByLoginAsync(ByVal sLogin As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String)
            Me.SOAPJoinUserToCourseByLoginAsync(sLogin, sCoursesExpire, sExtraInfo, Nothing)
        End Sub
        
        Public Overloads Sub SOAPJoinUserToCourseByLoginAsync(ByVal sLogin As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String, ByVal userState As Object)
            ' On the first asynchronous call, the delegate for this operation's callback is
            ' stored.
            If (Me.SOAPJoinUserToCourseByLoginOperationCompleted Is Nothing) Then
                Me.SOAPJoinUserToCourseByLoginOperationCompleted = AddressOf Me.OnSOAPJoinUserToCourseByLoginOperationCompleted
            End If
            Me.InvokeAsync("SOAPJoinUserToCourseByLogin", New Object() {sLogin, sCoursesExpire, sExtraInfo}, Me.SOAPJoinUserToCourseByLoginOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPJoinUserToCourseByLoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPJoinUserToCourseByLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with AsyncCompletedEventArgs, since the operation returns nothing.
                RaiseEvent SOAPJoinUserToCourseByLoginCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Login-based form that also carries sCoursesStart, with its own SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPJoinUserToCourseByLogin2", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPJoinUserToCourseByLogin2(ByVal sLogin As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String)
            ' Four values: login, start, expire, extra info, in that order.
            Me.Invoke("SOAPJoinUserToCourseByLogin2", New Object() {sLogin, sCoursesStart, sCoursesExpire, sExtraInfo})
        End Sub
        
        Public Overloads Sub SOAPJoinUserToCourseByLogin2Async(ByVal sLogin As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String)
            Me.SOAPJoinUserToCourseByLogin2Async(sLogin, sCoursesStart, sCoursesExpire, sExtraInfo, Nothing)
        End Sub
        
        Public Overloads Sub SOAPJoinUserToCourseByLogin2Async(ByVal sLogin As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String, ByVal userState As Object)
            If (Me.SOAPJoinUserToCourseByLogin2OperationCompleted Is Nothing) Then
                Me.SOAPJoinUserToCourseByLogin2OperationCompleted = AddressOf Me.OnSOAPJoinUserToCourseByLogin2OperationCompleted
            End If
            ' The user state is handed back unchanged when the call completes.
            Me.InvokeAsync("SOAPJoinUserToCourseByLogin2", New Object() {sLogin, sCoursesStart, sCoursesExpire, sExtraInfo}, Me.SOAPJoinUserToCourseByLogin2OperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPJoinUserToCourseByLogin2OperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPJoinUserToCourseByLogin2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers must test Error and Cancelled, because this event fires for failed
                ' calls too.
                RaiseEvent SOAPJoinUserToCourseByLogin2Completed(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Removal takes all course identifiers as one string, sIdCourses. Any list format inside
        ''' that string is left to the caller and the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPUnJoinUserFromCoursesById", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPUnJoinUserFromCoursesById(ByVal iUserId As Integer, ByVal sIdCourses As String)
            ' Two parameters, {iUserId, sIdCourses}, and no result. A service fault appears as an
            ' exception.
            Me.Invoke("SOAPUnJoinUserFromCoursesById", New Object() {iUserId, sIdCourses})
        End Sub
        
        Public Overloads Sub SOAPUnJoinUserFromCoursesByIdAsync(ByVal iUserId As Integer, ByVal sIdCourses As String)
            ' Passes Nothing as the user state.
            Me.SOAPUnJoinUserFromCoursesByIdAsync(iUserId, sIdCourses, Nothing)
        End Sub
        
        Public Overloads Sub SOAPUnJoinUserFromCoursesByIdAsync(ByVal iUserId As Integer, ByVal sIdCourses As String, ByVal userState As Object)
            If (Me.SOAPUnJoinUserFromCoursesByIdOperationCompleted Is Nothing) Then
                Me.SOAPUnJoinUserFromCoursesByIdOperationCompleted = AddressOf Me.OnSOAPUnJoinUserFromCoursesByIdOperationCompleted
            End If
            ' The call is queued and control returns at once. The outcome arrives through
            ' OnSOAPUnJoinUserFromCoursesByIdOperationCompleted.
            Me.InvokeAsync("SOAPUnJoinUserFromCoursesById", New Object() {iUserId, sIdCourses}, Me.SOAPUnJoinUserFromCoursesByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPUnJoinUserFromCoursesByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPUnJoinUserFromCoursesByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPUnJoinUserFromCoursesByIdCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Login-based removal with the same single-string course argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPUnJoinUserFromCoursesByLogin", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPUnJoinUserFromCoursesByLogin(ByVal sLogin As String, ByVal sIdCourses As String)
            ' The reply carries no value to read, so only success or an exception matters.
            Me.Invoke("SOAPUnJoinUserFromCoursesByLogin", New Object() {sLogin, sIdCourses})
        End Sub
        
        Public Overloads Sub SOAPUnJoinUserFromCoursesByLoginAsync(ByVal sLogin As String, ByVal sIdCourses As String)
            Me.SOAPUnJoinUserFromCoursesByLoginAsync(sLogin, sIdCourses, Nothing)
        End Sub
        
        Public Overloads Sub SOAPUnJoinUserFromCoursesByLoginAsync(ByVal sLogin As String, ByVal sIdCourses As String, ByVal userState As Object)
            ' One-time creation of this operation's completion delegate.
            If (Me.SOAPUnJoinUserFromCoursesByLoginOperationCompleted Is Nothing) Then
                Me.SOAPUnJoinUserFromCoursesByLoginOperationCompleted = AddressOf Me.OnSOAPUnJoinUserFromCoursesByLoginOperationCompleted
            End If
            Me.InvokeAsync("SOAPUnJoinUserFromCoursesByLogin", New Object() {sLogin, sIdCourses}, Me.SOAPUnJoinUserFromCoursesByLoginOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPUnJoinUserFromCoursesByLoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPUnJoinUserFromCoursesByLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Status-only completion: no results are forwarded.
                RaiseEvent SOAPUnJoinUserFromCoursesByLoginCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Account creation returns an Integer read from Result. iUserType is a Short, so it can
        ''' only carry values from -32768 to 32767.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPAddMgmtTeach", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPAddMgmtTeach(ByVal sLogin As String, ByVal sPass As String, ByVal iUserType As Short, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesExpire As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' Eight values are sent in signature order: login, password, type, name, last name,
            ' email, dCancelDate and sCoursesExpire. dCancelDate is a String, so the proxy does no
            ' date formatting.
            Dim results() As Object = Me.Invoke("SOAPAddMgmtTeach", New Object() {sLogin, sPass, iUserType, sName, sLastName, sEmail, dCancelDate, sCoursesExpire})
            ' CType to Integer turns a Nothing in results(0) into 0, so a 0 here cannot be told
            ' apart from a missing value.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub SOAPAddMgmtTeachAsync(ByVal sLogin As String, ByVal sPass As String, ByVal iUserType As Short, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesExpire As String)
            ' Forwards the eight values with a Nothing user state.
            Me.SOAPAddMgmtTeachAsync(sLogin, sPass, iUserType, sName, sLastName, sEmail, dCancelDate, sCoursesExpire, Nothing)
        End Sub
        
        Public Overloads Sub SOAPAddMgmtTeachAsync(ByVal sLogin As String, ByVal sPass As String, ByVal iUserType As Short, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesExpire As String, ByVal userState As Object)
            If (Me.SOAPAddMgmtTeachOperationCompleted Is Nothing) Then
                Me.SOAPAddMgmtTeachOperationCompleted = AddressOf Me.OnSOAPAddMgmtTeachOperationCompleted
            End If
            ' This array must match the blocking call's array element for element, because both
            ' target the same SOAP operation.
            Me.InvokeAsync("SOAPAddMgmtTeach", New Object() {sLogin, sPass, iUserType, sName, sLastName, sEmail, dCancelDate, sCoursesExpire}, Me.SOAPAddMgmtTeachOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPAddMgmtTeachOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPAddMgmtTeachCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards invokeArgs.Results, so the subscriber can read the Integer that the
                ' blocking version would have returned.
                RaiseEvent SOAPAddMgmtTeachCompleted(Me, New SOAPAddMgmtTeachCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same as the previous creation call, with sCoursesStart inserted before sCoursesExpire,
        ''' under a separate SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPAddMgmtTeach2", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPAddMgmtTeach2(ByVal sLogin As String, ByVal sPass As String, ByVal iUserType As Short, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' Nine values in order. A start value sent in the expiry position would go unnoticed
            ' until the service handles it.
            Dim results() As Object = Me.Invoke("SOAPAddMgmtTeach2", New Object() {sLogin, sPass, iUserType, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire})
            ' Same Nothing-to-0 conversion as the eight-parameter version.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub SOAPAddMgmtTeach2Async(ByVal sLogin As String, ByVal sPass As String, ByVal iUserType As Short, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String)
            Me.SOAPAddMgmtTeach2Async(sLogin, sPass, iUserType, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire, Nothing)
        End Sub
        
        Public Overloads Sub SOAPAddMgmtTeach2Async(ByVal sLogin As String, ByVal sPass As String, ByVal iUserType As Short, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal userState As Object)
            ' Its delegate field is independent of the eight-parameter version's field.
            If (Me.SOAPAddMgmtTeach2OperationCompleted Is Nothing) Then
                Me.SOAPAddMgmtTeach2OperationCompleted = AddressOf Me.OnSOAPAddMgmtTeach2OperationCompleted
            End If
            Me.InvokeAsync("SOAPAddMgmtTeach2", New Object() {sLogin, sPass, iUserType, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire}, Me.SOAPAddMgmtTeach2OperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPAddMgmtTeach2OperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPAddMgmtTeach2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The arguments wrap Results for the subscriber to read the Integer.
                RaiseEvent SOAPAddMgmtTeach2Completed(Me, New SOAPAddMgmtTeach2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Deletion by user id, blocking only. Nothing is returned, and a fault raised by the
        ''' service comes back as an exception from Invoke.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPDelMgmtTeachById", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPDelMgmtTeachById(ByVal iUserId As Integer)
            ' The single-element array {iUserId} is the whole request. The response body is not
            ' read.
            Me.Invoke("SOAPDelMgmtTeachById", New Object() {iUserId})
        End Sub
        
    End Class
    
End Namespace
