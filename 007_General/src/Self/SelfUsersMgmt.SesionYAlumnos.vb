' Client proxy for a SOAP user-management service. Each remote operation appears as a blocking
' method that calls Invoke and unboxes the first returned value. It also has two Async overloads
' that send the same request through InvokeAsync: the shorter overload passes Nothing as the user
' state to the longer one. The longer overload stores a completion delegate in a per-operation
' field on first use and hands it to InvokeAsync, which calls the matching private
' On...OperationCompleted handler when the call ends with a result, a fault or a cancellation.
' That handler raises the public ...Completed event only when a handler is attached, so subscribe
' before starting a call or its outcome is never seen.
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
        
        '''<remarks/>
        Public Event SOAPGetCampusUsersCompleted As SOAPGetCampusUsersCompletedEventHandler
        
        '''<remarks/>
        Public Event SOAPGetCampusUsers2Completed As SOAPGetCampusUsers2CompletedEventHandler
        
        '''<remarks/>
        Public Event SOAPGetUserByEmailCompleted As SOAPGetUserByEmailCompletedEventHandler
        
        '''<remarks/>
        Public Event SOAPGetUserByUserIdCompleted As SOAPGetUserByUserIdCompletedEventHandler
        
        '''<remarks/>
        Public Event SOAPGetUserByLoginCompleted As SOAPGetUserByLoginCompletedEventHandler
        
        '''<remarks/>
        Public Event SOAPGetGroupsByCampusIdCompleted As SOAPGetGroupsByCampusIdCompletedEventHandler
        
        '''<remarks/>
        Public Event SOAPGetCoursesByGroupIdCompleted As SOAPGetCoursesByGroupIdCompletedEventHandler
        
        '''<remarks/>
        Public Event SOAPAddSupervisorCompleted As SOAPAddSupervisorCompletedEventHandler
        
        '''<remarks/>
        Public Event SOAPDelSupervisorByIdCompleted As SOAPDelSupervisorByIdCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPValidateUser", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPValidateUser(ByVal sLogin As String, ByVal sPassWord As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Short
            ' Invoke finds the call's SOAP metadata by this name string, so the string must stay
            ' equal to the name of the method carrying the SoapRpcMethod attribute. It serializes
            ' the array elements by position against that method's parameters and blocks until the
            ' reply arrives. A server fault is thrown here as a SoapException.
            Dim results() As Object = Me.Invoke("SOAPValidateUser", New Object() {sLogin, sPassWord})
            ' The reply is deserialized against the declared return type inside Invoke, so
            ' results(0), the element named Result, is already a boxed Short and CType only
            ' unboxes it.
            Return CType(results(0),Short)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SOAPValidateUserAsync(ByVal sLogin As String, ByVal sPassWord As String)
            ' UserState in the completed event will be Nothing, so callers that start overlapping
            ' validations should use the other overload to tell the replies apart.
            Me.SOAPValidateUserAsync(sLogin, sPassWord, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPValidateUserAsync(ByVal sLogin As String, ByVal sPassWord As String, ByVal userState As Object)
            ' The delegate is built on the first asynchronous call only and kept, so later calls
            ' on this instance reuse the same instance.
            If (Me.SOAPValidateUserOperationCompleted Is Nothing) Then
                Me.SOAPValidateUserOperationCompleted = AddressOf Me.OnSOAPValidateUserOperationCompleted
            End If
            ' Returns at once while the request runs in the background. userState comes back in
            ' the completed event, and the base class's CancelAsync takes the same object to
            ' cancel this pending call.
            Me.InvokeAsync("SOAPValidateUser", New Object() {sLogin, sPassWord}, Me.SOAPValidateUserOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for every SOAPValidateUserAsync call on this instance; arg is the
        ''' InvokeCompletedEventArgs that InvokeAsync passes, hence the direct cast below.
        ''' </summary>
        Private Sub OnSOAPValidateUserOperationCompleted(ByVal arg As Object)
            ' SOAPValidateUserCompletedEvent is the hidden backing field Visual Basic creates for
            ' the SOAPValidateUserCompleted event; Nothing means no handler is attached, so
            ' building the event args is skipped.
            If (Not (Me.SOAPValidateUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed into the typed args; handlers
                ' should check Error and Cancelled before using the returned value.
                RaiseEvent SOAPValidateUserCompleted(Me, New SOAPValidateUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPLogOutUser", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPLogOutUser()
            ' New Object(-1) {} has upper bound -1, i.e. zero elements, so the request carries no
            ' parameters; the array Invoke returns is ignored because the operation declares no
            ' return value.
            Me.Invoke("SOAPLogOutUser", New Object(-1) {})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPLogOutUserAsync()
            ' Forwards with Nothing as the user state, like the other parameterless Async
            ' overloads.
            Me.SOAPLogOutUserAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPLogOutUserAsync(ByVal userState As Object)
            ' Same one-time delegate creation as for validation; the field then holds that
            ' delegate for every later logout call.
            If (Me.SOAPLogOutUserOperationCompleted Is Nothing) Then
                Me.SOAPLogOutUserOperationCompleted = AddressOf Me.OnSOAPLogOutUserOperationCompleted
            End If
            ' Sends the same empty parameter array as the synchronous logout; completion is
            ' reported through the cached callback.
            Me.InvokeAsync("SOAPLogOutUser", New Object(-1) {}, Me.SOAPLogOutUserOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once the asynchronous logout ends, whether it succeeded, faulted or was cancelled.
        ''' </summary>
        Private Sub OnSOAPLogOutUserOperationCompleted(ByVal arg As Object)
            ' Checks the event's backing field so nothing is built when no handler listens.
            If (Not (Me.SOAPLogOutUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Because the operation returns nothing, plain AsyncCompletedEventArgs is used and
                ' invokeArgs.Results is dropped; only Error, Cancelled and UserState reach the
                ' handler.
                RaiseEvent SOAPLogOutUserCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPIsUserLoggedOn", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPIsUserLoggedOn() As <System.Xml.Serialization.SoapElementAttribute("Result")> Short
            ' Sends an empty parameter list; the only output is the Result element.
            Dim results() As Object = Me.Invoke("SOAPIsUserLoggedOn", New Object(-1) {})
            ' As with validation, results(0) is already a boxed Short from deserialization and is
            ' only unboxed here.
            Return CType(results(0),Short)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SOAPIsUserLoggedOnAsync()
            ' Delegates with a Nothing user state.
            Me.SOAPIsUserLoggedOnAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPIsUserLoggedOnAsync(ByVal userState As Object)
            ' Builds and caches the completion delegate on first use only.
            If (Me.SOAPIsUserLoggedOnOperationCompleted Is Nothing) Then
                Me.SOAPIsUserLoggedOnOperationCompleted = AddressOf Me.OnSOAPIsUserLoggedOnOperationCompleted
            End If
            ' Starts the parameterless call in the background.
            Me.InvokeAsync("SOAPIsUserLoggedOn", New Object(-1) {}, Me.SOAPIsUserLoggedOnOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler for every SOAPIsUserLoggedOnAsync call on this instance.
        ''' </summary>
        Private Sub OnSOAPIsUserLoggedOnOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPIsUserLoggedOnCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args receive the raw Results array; read the value only after
                ' confirming Error is Nothing and Cancelled is False.
                RaiseEvent SOAPIsUserLoggedOnCompleted(Me, New SOAPIsUserLoggedOnCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPAddStudent", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPAddStudent(ByVal sLogin As String, ByVal sPass As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' Eight values are sent in declared order. dCancelDate is a String despite its prefix
            ' and travels as text, so formatting it is left to the caller and nothing here
            ' validates it.
            Dim results() As Object = Me.Invoke("SOAPAddStudent", New Object() {sLogin, sPass, sName, sLastName, sEmail, dCancelDate, sCoursesExpire, sExtraInfo})
            ' The Result element is deserialized as Integer and unboxed here.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SOAPAddStudentAsync(ByVal sLogin As String, ByVal sPass As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String)
            ' Forwards all eight values plus Nothing as the user state.
            Me.SOAPAddStudentAsync(sLogin, sPass, sName, sLastName, sEmail, dCancelDate, sCoursesExpire, sExtraInfo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPAddStudentAsync(ByVal sLogin As String, ByVal sPass As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String, ByVal userState As Object)
            ' One-time creation of the add-student completion delegate.
            If (Me.SOAPAddStudentOperationCompleted Is Nothing) Then
                Me.SOAPAddStudentOperationCompleted = AddressOf Me.OnSOAPAddStudentOperationCompleted
            End If
            ' The array must list the eight values in the same order as the SOAPAddStudent
            ' parameters, since serialization maps them by position against that method's
            ' signature.
            Me.InvokeAsync("SOAPAddStudent", New Object() {sLogin, sPass, sName, sLastName, sEmail, dCancelDate, sCoursesExpire, sExtraInfo}, Me.SOAPAddStudentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called when an asynchronous add finishes.
        ''' </summary>
        Private Sub OnSOAPAddStudentOperationCompleted(ByVal arg As Object)
            ' Skips the work when the SOAPAddStudentCompleted event has no subscriber.
            If (Not (Me.SOAPAddStudentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the outcome in the typed args so handlers can read the returned Integer.
                RaiseEvent SOAPAddStudentCompleted(Me, New SOAPAddStudentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPAddStudent2", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPAddStudent2(ByVal sLogin As String, ByVal sPass As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' Same as SOAPAddStudent but with sCoursesStart inserted before sCoursesExpire, nine
            ' values in all; swapping these two adjacent strings would still compile but put each
            ' date under the other's element.
            Dim results() As Object = Me.Invoke("SOAPAddStudent2", New Object() {sLogin, sPass, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire, sExtraInfo})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SOAPAddStudent2Async(ByVal sLogin As String, ByVal sPass As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String)
            ' Forwards the nine values with a Nothing user state.
            Me.SOAPAddStudent2Async(sLogin, sPass, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire, sExtraInfo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPAddStudent2Async(ByVal sLogin As String, ByVal sPass As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String, ByVal userState As Object)
            ' Caches the delegate for SOAPAddStudent2 on the first call.
            If (Me.SOAPAddStudent2OperationCompleted Is Nothing) Then
                Me.SOAPAddStudent2OperationCompleted = AddressOf Me.OnSOAPAddStudent2OperationCompleted
            End If
            ' Keep this nine-element order identical to the synchronous SOAPAddStudent2 call.
            Me.InvokeAsync("SOAPAddStudent2", New Object() {sLogin, sPass, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire, sExtraInfo}, Me.SOAPAddStudent2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for SOAPAddStudent2Async.
        ''' </summary>
        Private Sub OnSOAPAddStudent2OperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPAddStudent2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when a handler is attached; the Integer result travels inside
                ' Results.
                RaiseEvent SOAPAddStudent2Completed(Me, New SOAPAddStudent2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPAddStudent3", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPAddStudent3(ByVal sLogin As String, ByVal sPass As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String, ByVal sIdentityCard As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' Ten values: the SOAPAddStudent2 list with sIdentityCard appended last; results(0) is
            ' the Integer Result.
            Dim results() As Object = Me.Invoke("SOAPAddStudent3", New Object() {sLogin, sPass, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire, sExtraInfo, sIdentityCard})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SOAPAddStudent3Async(ByVal sLogin As String, ByVal sPass As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String, ByVal sIdentityCard As String)
            ' Forwards the ten values plus Nothing as the user state.
            Me.SOAPAddStudent3Async(sLogin, sPass, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire, sExtraInfo, sIdentityCard, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPAddStudent3Async(ByVal sLogin As String, ByVal sPass As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String, ByVal sIdentityCard As String, ByVal userState As Object)
            ' First-use creation of the SOAPAddStudent3 completion delegate.
            If (Me.SOAPAddStudent3OperationCompleted Is Nothing) Then
                Me.SOAPAddStudent3OperationCompleted = AddressOf Me.OnSOAPAddStudent3OperationCompleted
            End If
            ' Order must match the ten parameters of SOAPAddStudent3 exactly.
            Me.InvokeAsync("SOAPAddStudent3", New Object() {sLogin, sPass, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire, sExtraInfo, sIdentityCard}, Me.SOAPAddStudent3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for SOAPAddStudent3Async.
        ''' </summary>
        Private Sub OnSOAPAddStudent3OperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPAddStudent3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes Results, Error, Cancelled and UserState on to the typed args.
                RaiseEvent SOAPAddStudent3Completed(Me, New SOAPAddStudent3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPDelStudentByLogin", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPDelStudentByLogin(ByVal sLogin As String)
            ' One-element array; with no return value, getting here without a SoapException is the
            ' only sign the server accepted the request.
            Me.Invoke("SOAPDelStudentByLogin", New Object() {sLogin})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPDelStudentByLoginAsync(ByVal sLogin As String)
            ' Forwards the login with a Nothing user state.
            Me.SOAPDelStudentByLoginAsync(sLogin, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPDelStudentByLoginAsync(ByVal sLogin As String, ByVal userState As Object)
            ' Builds the delete-by-login completion delegate once.
            If (Me.SOAPDelStudentByLoginOperationCompleted Is Nothing) Then
                Me.SOAPDelStudentByLoginOperationCompleted = AddressOf Me.OnSOAPDelStudentByLoginOperationCompleted
            End If
            ' Sends the single login value in the background.
            Me.InvokeAsync("SOAPDelStudentByLogin", New Object() {sLogin}, Me.SOAPDelStudentByLoginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous delete by login ends.
        ''' </summary>
        Private Sub OnSOAPDelStudentByLoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPDelStudentByLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Nothing is returned, so only Error, Cancelled and UserState are reported.
                RaiseEvent SOAPDelStudentByLoginCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPDelStudentByUserId", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPDelStudentByUserId(ByVal iUserId As Integer)
            ' iUserId is boxed into the array and serialized as an integer parameter; like the
            ' delete by login, success is signalled only by the absence of an exception.
            Me.Invoke("SOAPDelStudentByUserId", New Object() {iUserId})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPDelStudentByUserIdAsync(ByVal iUserId As Integer)
            ' Forwards the id with a Nothing user state.
            Me.SOAPDelStudentByUserIdAsync(iUserId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPDelStudentByUserIdAsync(ByVal iUserId As Integer, ByVal userState As Object)
            ' Builds the delete-by-id completion delegate once.
            If (Me.SOAPDelStudentByUserIdOperationCompleted Is Nothing) Then
                Me.SOAPDelStudentByUserIdOperationCompleted = AddressOf Me.OnSOAPDelStudentByUserIdOperationCompleted
            End If
            ' Sends the id in the background.
            Me.InvokeAsync("SOAPDelStudentByUserId", New Object() {iUserId}, Me.SOAPDelStudentByUserIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous delete by id ends.
        ''' </summary>
        Private Sub OnSOAPDelStudentByUserIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPDelStudentByUserIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Void operation, so plain AsyncCompletedEventArgs is raised without results.
                RaiseEvent SOAPDelStudentByUserIdCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPEditStudentByLogin", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPEditStudentByLogin(ByVal sPrevLogin As String, ByVal sLogin As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String)
            ' sPrevLogin is sent ahead of sLogin, so the old and new login travel in one request;
            ' unlike the add methods there is no password parameter and no return value.
            Me.Invoke("SOAPEditStudentByLogin", New Object() {sPrevLogin, sLogin, sName, sLastName, sEmail, dCancelDate, sCoursesExpire, sExtraInfo})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPEditStudentByLoginAsync(ByVal sPrevLogin As String, ByVal sLogin As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String)
            ' Passes the eight values on to the nine-argument overload with Nothing as the user
            ' state.
            Me.SOAPEditStudentByLoginAsync(sPrevLogin, sLogin, sName, sLastName, sEmail, dCancelDate, sCoursesExpire, sExtraInfo, Nothing)
        End Sub
        
    End Class
    
End Namespace
