' Part of a SOAP client proxy that calls a remote user-management service using RPC-style SOAP. It
' edits a student's profile and course dates, and looks up campuses, a campus's courses and a
' student's course expiry or date data. Every operation has the same shape: a blocking method
' passes its arguments to Invoke as a positional object array, and an Async overload without state
' forwards Nothing as the caller's state. A second Async overload creates a completion callback
' once, caches it, and starts InvokeAsync; when the call ends, that callback raises the
' operation's Completed event, but only if a handler is attached. Edit operations return nothing,
' so their events carry only the error, the cancellation flag and the state, while each lookup
' returns a single string read from slot 0 of the results. The cached callbacks and events belong
' to the client instance, so one handler sees every asynchronous call of its operation made
' through this object.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Self
    
    Partial Public Class SelfUsersMgmt
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts the edit-by-login call and returns at once without waiting for the service. The
        ''' eight values are matched by position to the parameters of the class method named in the
        ''' first InvokeAsync argument. For that reason their order must follow that method's
        ''' signature exactly. A fault from the service does not throw here; it comes back later in
        ''' the Completed event's Error property.
        ''' </summary>
        Public Overloads Sub SOAPEditStudentByLoginAsync(ByVal sPrevLogin As String, ByVal sLogin As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String, ByVal userState As Object)
            ' The callback delegate is built on the first asynchronous call only and is then kept
            ' in a field of this instance. Every later call reuses the same delegate instead of
            ' allocating a new one.
            If (Me.SOAPEditStudentByLoginOperationCompleted Is Nothing) Then
                Me.SOAPEditStudentByLoginOperationCompleted = AddressOf Me.OnSOAPEditStudentByLoginOperationCompleted
            End If
            ' userState is passed through untouched into the completion arguments, so a caller
            ' with overlapping calls can tell which one finished. The same object can be given to
            ' CancelAsync to cancel this particular call.
            Me.InvokeAsync("SOAPEditStudentByLogin", New Object() {sPrevLogin, sLogin, sName, sLastName, sEmail, dCancelDate, sCoursesExpire, sExtraInfo}, Me.SOAPEditStudentByLoginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the end of the asynchronous request, whether it succeeded, failed or was
        ''' cancelled. The base class delivers it through the AsyncOperation it created when
        ''' InvokeAsync was called.
        ''' </summary>
        Private Sub OnSOAPEditStudentByLoginOperationCompleted(ByVal arg As Object)
            ' SOAPEditStudentByLoginCompletedEvent is the backing delegate that VB creates for the
            ' event. When no handler is attached, the outcome is dropped and no argument object is
            ' built.
            If (Not (Me.SOAPEditStudentByLoginCompletedEvent) Is Nothing) Then
                ' The cast holds because the base class hands this callback an
                ' InvokeCompletedEventArgs. Its Results are not read here, since the edit
                ' operation returns no value.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Plain AsyncCompletedEventArgs carries only the error, the cancelled flag and the
                ' caller's state. A handler therefore has to check Error and Cancelled before
                ' treating the edit as applied.
                RaiseEvent SOAPEditStudentByLoginCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SOAPAction URI and the request and response namespaces in this attribute must match
        ''' what the service expects. Invoke and InvokeAsync read them from this method when given
        ''' its name as a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPEditStudentByLogin2", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPEditStudentByLogin2(ByVal sPrevLogin As String, ByVal sLogin As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String)
            ' The calling thread blocks until the response arrives, and a SOAP fault from the
            ' service is thrown here as a SoapException. sCoursesStart sits between dCancelDate
            ' and sCoursesExpire, which is the one field this version adds to the first
            ' edit-by-login call.
            Me.Invoke("SOAPEditStudentByLogin2", New Object() {sPrevLogin, sLogin, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire, sExtraInfo})
        End Sub
        
        ''' <summary>
        ''' This convenience overload passes Nothing as the state, so handlers cannot tell apart
        ''' overlapping calls of this operation started through it.
        ''' </summary>
        Public Overloads Sub SOAPEditStudentByLogin2Async(ByVal sPrevLogin As String, ByVal sLogin As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String)
            Me.SOAPEditStudentByLogin2Async(sPrevLogin, sLogin, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire, sExtraInfo, Nothing)
        End Sub
        
        ''' <summary>
        ''' The name string handed to InvokeAsync must equal the blocking method's name character
        ''' for character. The base class finds the action URI and the parameter layout through that
        ''' method.
        ''' </summary>
        Public Overloads Sub SOAPEditStudentByLogin2Async(ByVal sPrevLogin As String, ByVal sLogin As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String, ByVal userState As Object)
            If (Me.SOAPEditStudentByLogin2OperationCompleted Is Nothing) Then
                Me.SOAPEditStudentByLogin2OperationCompleted = AddressOf Me.OnSOAPEditStudentByLogin2OperationCompleted
            End If
            ' The array must follow the blocking method's parameter order. Swapping two string
            ' values, such as sCoursesStart and sCoursesExpire, causes no error: each value would
            ' simply be sent under the other element's name.
            Me.InvokeAsync("SOAPEditStudentByLogin2", New Object() {sPrevLogin, sLogin, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire, sExtraInfo}, Me.SOAPEditStudentByLogin2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completions of this version raise only their own event. A handler attached to the first
        ''' edit-by-login event never sees them.
        ''' </summary>
        Private Sub OnSOAPEditStudentByLogin2OperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPEditStudentByLogin2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' As with the other edit calls, only the error, the cancelled flag and the
                ' caller's state reach the handler.
                RaiseEvent SOAPEditStudentByLogin2Completed(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Version 3 adds sIdentityCard as the tenth and last value and otherwise sends the same
        ''' fields as version 2.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPEditStudentByLogin3", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPEditStudentByLogin3(ByVal sPrevLogin As String, ByVal sLogin As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String, ByVal sIdentityCard As String)
            ' Blocking call; the array holds ten values, with sIdentityCard last, mirroring the
            ' parameter list above.
            Me.Invoke("SOAPEditStudentByLogin3", New Object() {sPrevLogin, sLogin, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire, sExtraInfo, sIdentityCard})
        End Sub
        
        Public Overloads Sub SOAPEditStudentByLogin3Async(ByVal sPrevLogin As String, ByVal sLogin As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String, ByVal sIdentityCard As String)
            ' Forwards Nothing as the state, as the other stateless overloads do.
            Me.SOAPEditStudentByLogin3Async(sPrevLogin, sLogin, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire, sExtraInfo, sIdentityCard, Nothing)
        End Sub
        
        Public Overloads Sub SOAPEditStudentByLogin3Async(ByVal sPrevLogin As String, ByVal sLogin As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String, ByVal sIdentityCard As String, ByVal userState As Object)
            If (Me.SOAPEditStudentByLogin3OperationCompleted Is Nothing) Then
                Me.SOAPEditStudentByLogin3OperationCompleted = AddressOf Me.OnSOAPEditStudentByLogin3OperationCompleted
            End If
            ' Same ten values in the same order as the blocking version 3 call, followed by the
            ' shared callback and the caller's state.
            Me.InvokeAsync("SOAPEditStudentByLogin3", New Object() {sPrevLogin, sLogin, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire, sExtraInfo, sIdentityCard}, Me.SOAPEditStudentByLogin3OperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPEditStudentByLogin3OperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPEditStudentByLogin3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the version 3 event with only the error, the cancelled flag and the
                ' state, because this operation returns nothing.
                RaiseEvent SOAPEditStudentByLogin3Completed(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The by-user-id variants identify the student by the integer iUserId instead of
        ''' sPrevLogin. sLogin is still sent as its own value next to the id.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPEditStudentByUserId", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPEditStudentByUserId(ByVal iUserId As Integer, ByVal sLogin As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String)
            ' iUserId is placed in the object array as an Integer and serialized as an integer
            ' element. dCancelDate and sCoursesExpire are plain strings, so their date format is
            ' whatever the caller supplies; nothing on this side parses or checks them.
            Me.Invoke("SOAPEditStudentByUserId", New Object() {iUserId, sLogin, sName, sLastName, sEmail, dCancelDate, sCoursesExpire, sExtraInfo})
        End Sub
        
        Public Overloads Sub SOAPEditStudentByUserIdAsync(ByVal iUserId As Integer, ByVal sLogin As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String)
            ' Delegates to the overload below with Nothing as the state.
            Me.SOAPEditStudentByUserIdAsync(iUserId, sLogin, sName, sLastName, sEmail, dCancelDate, sCoursesExpire, sExtraInfo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the same cached-callback-then-InvokeAsync order as the edit-by-login calls. The
        ''' callback field must be set before InvokeAsync reads it.
        ''' </summary>
        Public Overloads Sub SOAPEditStudentByUserIdAsync(ByVal iUserId As Integer, ByVal sLogin As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String, ByVal userState As Object)
            If (Me.SOAPEditStudentByUserIdOperationCompleted Is Nothing) Then
                Me.SOAPEditStudentByUserIdOperationCompleted = AddressOf Me.OnSOAPEditStudentByUserIdOperationCompleted
            End If
            ' The integer id occupies slot 0 of the array, matching the first parameter of the
            ' blocking method with this name.
            Me.InvokeAsync("SOAPEditStudentByUserId", New Object() {iUserId, sLogin, sName, sLastName, sEmail, dCancelDate, sCoursesExpire, sExtraInfo}, Me.SOAPEditStudentByUserIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPEditStudentByUserIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPEditStudentByUserIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Completions raise the by-user-id event only, separate from the by-login events,
                ' even though both edit a student.
                RaiseEvent SOAPEditStudentByUserIdCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Version 2 by user id adds sCoursesStart, placed just before sCoursesExpire as in the
        ''' by-login version 2.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPEditStudentByUserId2", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPEditStudentByUserId2(ByVal iUserId As Integer, ByVal sLogin As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String)
            ' Nine values in order: id, login, name, last name, email, cancel date, course start,
            ' course expiry and extra info.
            Me.Invoke("SOAPEditStudentByUserId2", New Object() {iUserId, sLogin, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire, sExtraInfo})
        End Sub
        
        Public Overloads Sub SOAPEditStudentByUserId2Async(ByVal iUserId As Integer, ByVal sLogin As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String)
            ' Passes Nothing as the state to the full overload.
            Me.SOAPEditStudentByUserId2Async(iUserId, sLogin, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire, sExtraInfo, Nothing)
        End Sub
        
        Public Overloads Sub SOAPEditStudentByUserId2Async(ByVal iUserId As Integer, ByVal sLogin As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String, ByVal userState As Object)
            If (Me.SOAPEditStudentByUserId2OperationCompleted Is Nothing) Then
                Me.SOAPEditStudentByUserId2OperationCompleted = AddressOf Me.OnSOAPEditStudentByUserId2OperationCompleted
            End If
            ' Must list the same nine values in the same order as the blocking version 2 by-id
            ' method.
            Me.InvokeAsync("SOAPEditStudentByUserId2", New Object() {iUserId, sLogin, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire, sExtraInfo}, Me.SOAPEditStudentByUserId2OperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPEditStudentByUserId2OperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPEditStudentByUserId2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only the error, the cancelled flag and the state are forwarded, because this
                ' edit returns nothing.
                RaiseEvent SOAPEditStudentByUserId2Completed(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Version 3 by user id appends sIdentityCard after sExtraInfo, giving ten parameters in
        ''' all.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPEditStudentByUserId3", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPEditStudentByUserId3(ByVal iUserId As Integer, ByVal sLogin As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String, ByVal sIdentityCard As String)
            ' The blocking call sends ten values, with sIdentityCard in the last slot.
            Me.Invoke("SOAPEditStudentByUserId3", New Object() {iUserId, sLogin, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire, sExtraInfo, sIdentityCard})
        End Sub
        
        Public Overloads Sub SOAPEditStudentByUserId3Async(ByVal iUserId As Integer, ByVal sLogin As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String, ByVal sIdentityCard As String)
            Me.SOAPEditStudentByUserId3Async(iUserId, sLogin, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire, sExtraInfo, sIdentityCard, Nothing)
        End Sub
        
        Public Overloads Sub SOAPEditStudentByUserId3Async(ByVal iUserId As Integer, ByVal sLogin As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String, ByVal sIdentityCard As String, ByVal userState As Object)
            If (Me.SOAPEditStudentByUserId3OperationCompleted Is Nothing) Then
                Me.SOAPEditStudentByUserId3OperationCompleted = AddressOf Me.OnSOAPEditStudentByUserId3OperationCompleted
            End If
            ' The asynchronous twin of the call above, with the same ten values in the same order.
            Me.InvokeAsync("SOAPEditStudentByUserId3", New Object() {iUserId, sLogin, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire, sExtraInfo, sIdentityCard}, Me.SOAPEditStudentByUserId3OperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPEditStudentByUserId3OperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPEditStudentByUserId3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the version 3 by-id event, carrying no return value.
                RaiseEvent SOAPEditStudentByUserId3Completed(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The first lookup operation. The SoapElement attribute on the return type names the
        ''' returned element Result, and that name must match the one in the service's response
        ''' message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetAllCampus", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetAllCampus() As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' New Object(-1) {} creates an array with upper bound -1, which means zero elements,
            ' because this operation takes no parameters.
            Dim results() As Object = Me.Invoke("SOAPGetAllCampus", New Object(-1) {})
            ' Invoke returns an array of deserialized out values, and slot 0 holds the return
            ' value. If that slot is Nothing, CType passes Nothing through and the caller receives
            ' Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SOAPGetAllCampusAsync()
            ' Passes Nothing as the state.
            Me.SOAPGetAllCampusAsync(Nothing)
        End Sub
        
        Public Overloads Sub SOAPGetAllCampusAsync(ByVal userState As Object)
            If (Me.SOAPGetAllCampusOperationCompleted Is Nothing) Then
                Me.SOAPGetAllCampusOperationCompleted = AddressOf Me.OnSOAPGetAllCampusOperationCompleted
            End If
            ' Sends the empty argument array again; only the callback and the state differ from
            ' the blocking call.
            Me.InvokeAsync("SOAPGetAllCampus", New Object(-1) {}, Me.SOAPGetAllCampusOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Unlike the edit callbacks, the lookup callbacks hand invokeArgs.Results to a dedicated
        ''' argument type, and handlers read the returned string from there.
        ''' </summary>
        Private Sub OnSOAPGetAllCampusOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPGetAllCampusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is passed whole, including when Error is set or the call was cancelled.
                ' The argument object is built either way.
                RaiseEvent SOAPGetAllCampusCompleted(Me, New SOAPGetAllCampusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' iCampusId is a Short, so ids range from -32768 to 32767. For example, a caller holding
        ''' the Integer 40000 cannot convert it to Short without an overflow, so the call is never
        ''' made.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetCampusCourses", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetCampusCourses(ByVal iCampusId As Short) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' A single-element array holding the Short id, matching the one parameter of this
            ' method.
            Dim results() As Object = Me.Invoke("SOAPGetCampusCourses", New Object() {iCampusId})
            ' Slot 0 holds the returned string, which is handed back without being parsed.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SOAPGetCampusCoursesAsync(ByVal iCampusId As Short)
            ' Delegates with Nothing as the state.
            Me.SOAPGetCampusCoursesAsync(iCampusId, Nothing)
        End Sub
        
        Public Overloads Sub SOAPGetCampusCoursesAsync(ByVal iCampusId As Short, ByVal userState As Object)
            If (Me.SOAPGetCampusCoursesOperationCompleted Is Nothing) Then
                Me.SOAPGetCampusCoursesOperationCompleted = AddressOf Me.OnSOAPGetCampusCoursesOperationCompleted
            End If
            ' Sends the same single Short argument as the blocking call.
            Me.InvokeAsync("SOAPGetCampusCourses", New Object() {iCampusId}, Me.SOAPGetCampusCoursesOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPGetCampusCoursesOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPGetCampusCoursesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The campus-course event gets its own argument type wrapping the raw Results
                ' array.
                RaiseEvent SOAPGetCampusCoursesCompleted(Me, New SOAPGetCampusCoursesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up a student's course expiry data by login. The answer is one string whose layout
        ''' the service decides; no parsing happens here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetStudentCoursesExpByLogin", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetStudentCoursesExpByLogin(ByVal sLogin As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' The login is the only value in the array.
            Dim results() As Object = Me.Invoke("SOAPGetStudentCoursesExpByLogin", New Object() {sLogin})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SOAPGetStudentCoursesExpByLoginAsync(ByVal sLogin As String)
            ' Passes Nothing as the state.
            Me.SOAPGetStudentCoursesExpByLoginAsync(sLogin, Nothing)
        End Sub
        
        Public Overloads Sub SOAPGetStudentCoursesExpByLoginAsync(ByVal sLogin As String, ByVal userState As Object)
            If (Me.SOAPGetStudentCoursesExpByLoginOperationCompleted Is Nothing) Then
                Me.SOAPGetStudentCoursesExpByLoginOperationCompleted = AddressOf Me.OnSOAPGetStudentCoursesExpByLoginOperationCompleted
            End If
            ' Same single login argument as the blocking version, plus the cached callback.
            Me.InvokeAsync("SOAPGetStudentCoursesExpByLogin", New Object() {sLogin}, Me.SOAPGetStudentCoursesExpByLoginOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPGetStudentCoursesExpByLoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPGetStudentCoursesExpByLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results travel to the handler through this operation's own argument type.
                RaiseEvent SOAPGetStudentCoursesExpByLoginCompleted(Me, New SOAPGetStudentCoursesExpByLoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same lookup keyed by the integer user id instead of the login string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetStudentCoursesExpByUserId", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetStudentCoursesExpByUserId(ByVal iUserId As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' The Integer id is boxed into a one-element array.
            Dim results() As Object = Me.Invoke("SOAPGetStudentCoursesExpByUserId", New Object() {iUserId})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SOAPGetStudentCoursesExpByUserIdAsync(ByVal iUserId As Integer)
            ' Stateless overload that forwards Nothing.
            Me.SOAPGetStudentCoursesExpByUserIdAsync(iUserId, Nothing)
        End Sub
        
        Public Overloads Sub SOAPGetStudentCoursesExpByUserIdAsync(ByVal iUserId As Integer, ByVal userState As Object)
            If (Me.SOAPGetStudentCoursesExpByUserIdOperationCompleted Is Nothing) Then
                Me.SOAPGetStudentCoursesExpByUserIdOperationCompleted = AddressOf Me.OnSOAPGetStudentCoursesExpByUserIdOperationCompleted
            End If
            ' The operation name here must match the blocking method exactly, or the base class
            ' cannot find its SOAP attribute.
            Me.InvokeAsync("SOAPGetStudentCoursesExpByUserId", New Object() {iUserId}, Me.SOAPGetStudentCoursesExpByUserIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPGetStudentCoursesExpByUserIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPGetStudentCoursesExpByUserIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps Results in this operation's dedicated completion arguments.
                RaiseEvent SOAPGetStudentCoursesExpByUserIdCompleted(Me, New SOAPGetStudentCoursesExpByUserIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action URI is split across two literals joined with &amp; _. The joined text must
        ''' read exactly as the service's action, so an edit that adds a character at the break
        ''' changes the SOAPAction header sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetStudentCoursesDatesByL" & _
            "ogin", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetStudentCoursesDatesByLogin(ByVal sLogin As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' Sends the login as the only argument of the dates lookup.
            Dim results() As Object = Me.Invoke("SOAPGetStudentCoursesDatesByLogin", New Object() {sLogin})
            ' Returns slot 0 as the service's string, or Nothing when that slot is empty.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SOAPGetStudentCoursesDatesByLoginAsync(ByVal sLogin As String)
            ' Forwards Nothing as the state.
            Me.SOAPGetStudentCoursesDatesByLoginAsync(sLogin, Nothing)
        End Sub
        
        Public Overloads Sub SOAPGetStudentCoursesDatesByLoginAsync(ByVal sLogin As String, ByVal userState As Object)
            If (Me.SOAPGetStudentCoursesDatesByLoginOperationCompleted Is Nothing) Then
                Me.SOAPGetStudentCoursesDatesByLoginOperationCompleted = AddressOf Me.OnSOAPGetStudentCoursesDatesByLoginOperationCompleted
            End If
            ' Same single login value as the blocking call.
            Me.InvokeAsync("SOAPGetStudentCoursesDatesByLogin", New Object() {sLogin}, Me.SOAPGetStudentCoursesDatesByLoginOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPGetStudentCoursesDatesByLoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPGetStudentCoursesDatesByLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Completion arguments carry the raw Results for this dates-by-login lookup.
                RaiseEvent SOAPGetStudentCoursesDatesByLoginCompleted(Me, New SOAPGetStudentCoursesDatesByLoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The URI is again split across two literals, and the joined form must stay exactly as
        ''' written.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetStudentCoursesDatesByU" & _
            "serId", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetStudentCoursesDatesByUserId(ByVal iUserId As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' The Integer id is the only argument.
            Dim results() As Object = Me.Invoke("SOAPGetStudentCoursesDatesByUserId", New Object() {iUserId})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SOAPGetStudentCoursesDatesByUserIdAsync(ByVal iUserId As Integer)
            ' Delegates with Nothing as the state.
            Me.SOAPGetStudentCoursesDatesByUserIdAsync(iUserId, Nothing)
        End Sub
        
        Public Overloads Sub SOAPGetStudentCoursesDatesByUserIdAsync(ByVal iUserId As Integer, ByVal userState As Object)
            If (Me.SOAPGetStudentCoursesDatesByUserIdOperationCompleted Is Nothing) Then
                Me.SOAPGetStudentCoursesDatesByUserIdOperationCompleted = AddressOf Me.OnSOAPGetStudentCoursesDatesByUserIdOperationCompleted
            End If
            ' Uses the same operation name and single id argument as the blocking method.
            Me.InvokeAsync("SOAPGetStudentCoursesDatesByUserId", New Object() {iUserId}, Me.SOAPGetStudentCoursesDatesByUserIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPGetStudentCoursesDatesByUserIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPGetStudentCoursesDatesByUserIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the dates-by-user-id event with its own argument type, which wraps the
                ' Results array, error, cancelled flag and state.
                RaiseEvent SOAPGetStudentCoursesDatesByUserIdCompleted(Me, New SOAPGetStudentCoursesDatesByUserIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
