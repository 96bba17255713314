' Exposes remote operations on course exams, cancel dates, periods and user groups as methods of a
' SOAP client proxy built on SoapHttpClientProtocol. A synchronous method puts its arguments, in
' parameter order, into an object array and passes it to Invoke. Invoke reads the method's
' SoapRpcMethod attribute to build the RPC request and returns the response values, whose first
' element is cast to the declared result. Each pair of asynchronous overloads leads into the
' version that takes userState. That version caches a completion callback in a field of its own
' and calls InvokeAsync. The callback turns the base class's InvokeCompletedEventArgs into a typed
' or plain completion event, which is raised only while handlers are attached.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Self
    
    Partial Public Class SelfUsersMgmt
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Overload for callers that don't need to tell concurrent calls apart: it passes Nothing
        ''' as userState, so the completion event's UserState is Nothing.
        ''' </summary>
        Public Overloads Sub SOAPGeAllNotMakedExamsForUserPerCourseByLoginAsync(ByVal sLogin As String, ByVal iCourseId As Integer)
            Me.SOAPGeAllNotMakedExamsForUserPerCourseByLoginAsync(sLogin, iCourseId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the lookup without blocking; the result arrives only through the
        ''' SOAPGeAllNotMakedExamsForUserPerCourseByLoginCompleted event, never as a return value.
        ''' The base class refuses a second pending call that reuses the same non-Nothing userState,
        ''' so concurrent callers need distinct tokens or Nothing.
        ''' </summary>
        Public Overloads Sub SOAPGeAllNotMakedExamsForUserPerCourseByLoginAsync(ByVal sLogin As String, ByVal iCourseId As Integer, ByVal userState As Object)
            ' The callback is created on the first asynchronous call and kept in this field, so
            ' later calls reuse the same delegate instead of allocating a new one each time.
            If (Me.SOAPGeAllNotMakedExamsForUserPerCourseByLoginOperationCompleted Is Nothing) Then
                Me.SOAPGeAllNotMakedExamsForUserPerCourseByLoginOperationCompleted = AddressOf Me.OnSOAPGeAllNotMakedExamsForUserPerCourseByLoginOperationCompleted
            End If
            ' The operation name must match a proxy method of this class, because the base class
            ' looks up that method's SOAP attributes by name. The array holds the arguments in
            ' that method's parameter order: login first, then course id.
            Me.InvokeAsync("SOAPGeAllNotMakedExamsForUserPerCourseByLogin", New Object() {sLogin, iCourseId}, Me.SOAPGeAllNotMakedExamsForUserPerCourseByLoginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the call finishes, whether it succeeded, failed or was cancelled. arg is the
        ''' InvokeCompletedEventArgs built by the base class; it arrives as Object because the
        ''' callback takes a single Object.
        ''' </summary>
        Private Sub OnSOAPGeAllNotMakedExamsForUserPerCourseByLoginOperationCompleted(ByVal arg As Object)
            ' Reads the event's backing field, which is Nothing while no handler is attached, so
            ' with no subscribers the outcome is dropped and no event-args object is built.
            If (Not (Me.SOAPGeAllNotMakedExamsForUserPerCourseByLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the decoded response values, Error any transport exception or SOAP
                ' fault, and Cancelled whether the call was cancelled. All four are handed on
                ' unchanged, so the handler sees exactly the outcome the base class recorded.
                RaiseEvent SOAPGeAllNotMakedExamsForUserPerCourseByLoginCompleted(Me, New SOAPGeAllNotMakedExamsForUserPerCourseByLoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Marks an RPC-style SOAP call. The first string becomes the SOAPAction value; it is split
        ''' across two lines but joined into one constant. The two namespaces qualify the request
        ''' and response wrapper elements, so changing any of these strings changes the message the
        ''' server must accept.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetAllExamsForUserPerCo"& _ 
            "urseById", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetAllExamsForUserPerCourseById(ByVal iUserId As Integer, ByVal iCourseId As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' Invoke blocks until the response arrives and throws on transport errors or SOAP
            ' faults, so in those cases nothing is returned. The user id is sent first, then the
            ' course id.
            Dim results() As Object = Me.Invoke("SOAPGetAllExamsForUserPerCourseById", New Object() {iUserId, iCourseId})
            ' Only the first response element, named Result by the attribute on the return type,
            ' is read. If it decodes to Nothing, CType passes Nothing through for a String, so
            ' callers get Nothing rather than an exception.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so this call can't be singled out from other pending calls
        ''' of the same operation by its token.
        ''' </summary>
        Public Overloads Sub SOAPGetAllExamsForUserPerCourseByIdAsync(ByVal iUserId As Integer, ByVal iCourseId As Integer)
            Me.SOAPGetAllExamsForUserPerCourseByIdAsync(iUserId, iCourseId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once; the String result comes later through
        ''' SOAPGetAllExamsForUserPerCourseByIdCompleted.
        ''' </summary>
        Public Overloads Sub SOAPGetAllExamsForUserPerCourseByIdAsync(ByVal iUserId As Integer, ByVal iCourseId As Integer, ByVal userState As Object)
            If (Me.SOAPGetAllExamsForUserPerCourseByIdOperationCompleted Is Nothing) Then
                Me.SOAPGetAllExamsForUserPerCourseByIdOperationCompleted = AddressOf Me.OnSOAPGetAllExamsForUserPerCourseByIdOperationCompleted
            End If
            ' Unlike the synchronous form, a failure does not throw here; it comes back later as
            ' the event's Error.
            Me.InvokeAsync("SOAPGetAllExamsForUserPerCourseById", New Object() {iUserId, iCourseId}, Me.SOAPGetAllExamsForUserPerCourseByIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class tracks each pending call with an AsyncOperation and posts this routine
        ''' through it, so handlers run on the synchronization context captured when the call
        ''' started, such as a UI thread.
        ''' </summary>
        Private Sub OnSOAPGetAllExamsForUserPerCourseByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPGetAllExamsForUserPerCourseByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is passed on; its first element is the operation's
                ' return value, as in the synchronous call.
                RaiseEvent SOAPGetAllExamsForUserPerCourseByIdCompleted(Me, New SOAPGetAllExamsForUserPerCourseByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Differs from the by-id attribute only in the action name. With RPC style the request
        ''' element is named after the method, so renaming the method changes the message the server
        ''' receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetAllExamsForUserPerCo"& _ 
            "urseByLogin", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetAllExamsForUserPerCourseByLogin(ByVal sLogin As String, ByVal iCourseId As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' sLogin is not checked before sending, so an empty or Nothing login reaches the
            ' server as given.
            Dim results() As Object = Me.Invoke("SOAPGetAllExamsForUserPerCourseByLogin", New Object() {sLogin, iCourseId})
            ' CType does no parsing here; any structure inside the returned string is left to the
            ' caller to read.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SOAPGetAllExamsForUserPerCourseByLoginAsync(ByVal sLogin As String, ByVal iCourseId As Integer)
            Me.SOAPGetAllExamsForUserPerCourseByLoginAsync(sLogin, iCourseId, Nothing)
        End Sub
        
        ''' <summary>
        ''' This operation has its own callback field, separate from the by-id one, so each
        ''' completion routine raises only its own event.
        ''' </summary>
        Public Overloads Sub SOAPGetAllExamsForUserPerCourseByLoginAsync(ByVal sLogin As String, ByVal iCourseId As Integer, ByVal userState As Object)
            If (Me.SOAPGetAllExamsForUserPerCourseByLoginOperationCompleted Is Nothing) Then
                Me.SOAPGetAllExamsForUserPerCourseByLoginOperationCompleted = AddressOf Me.OnSOAPGetAllExamsForUserPerCourseByLoginOperationCompleted
            End If
            ' Login goes first, then course id, in the same order as the synchronous
            ' SOAPGetAllExamsForUserPerCourseByLogin, so both forms produce the same request.
            Me.InvokeAsync("SOAPGetAllExamsForUserPerCourseByLogin", New Object() {sLogin, iCourseId}, Me.SOAPGetAllExamsForUserPerCourseByLoginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' A failed or cancelled call still raises SOAPGetAllExamsForUserPerCourseByLoginCompleted,
        ''' so handlers should check Error and Cancelled before they use the result.
        ''' </summary>
        Private Sub OnSOAPGetAllExamsForUserPerCourseByLoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPGetAllExamsForUserPerCourseByLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPGetAllExamsForUserPerCourseByLoginCompleted(Me, New SOAPGetAllExamsForUserPerCourseByLoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation returns nothing, so the proxy method is a Sub and no Result element is
        ''' read.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPChangeCancelDateByUserI"& _ 
            "d", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPChangeCancelDateByUserId(ByVal iUserId As Integer, ByVal dDateCancel As String)
            ' The array Invoke returns is discarded, so success means only that Invoke did not
            ' throw. dDateCancel is a String, so the date format is whatever the caller passes;
            ' nothing checks it on this side.
            Me.Invoke("SOAPChangeCancelDateByUserId", New Object() {iUserId, dDateCancel})
        End Sub
        
        Public Overloads Sub SOAPChangeCancelDateByUserIdAsync(ByVal iUserId As Integer, ByVal dDateCancel As String)
            Me.SOAPChangeCancelDateByUserIdAsync(iUserId, dDateCancel, Nothing)
        End Sub
        
        ''' <summary>
        ''' Operations without a result still raise a completion event, which is the only way an
        ''' asynchronous caller learns of success or failure.
        ''' </summary>
        Public Overloads Sub SOAPChangeCancelDateByUserIdAsync(ByVal iUserId As Integer, ByVal dDateCancel As String, ByVal userState As Object)
            If (Me.SOAPChangeCancelDateByUserIdOperationCompleted Is Nothing) Then
                Me.SOAPChangeCancelDateByUserIdOperationCompleted = AddressOf Me.OnSOAPChangeCancelDateByUserIdOperationCompleted
            End If
            Me.InvokeAsync("SOAPChangeCancelDateByUserId", New Object() {iUserId, dDateCancel}, Me.SOAPChangeCancelDateByUserIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPChangeCancelDateByUserIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPChangeCancelDateByUserIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Uses the plain AsyncCompletedEventArgs because there is no result to carry;
                ' invokeArgs.Results is not passed on.
                RaiseEvent SOAPChangeCancelDateByUserIdCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as the by-id cancel date change, but the user is identified by a login string
        ''' instead of a numeric id.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPChangeCancelDateByLogin"& _ 
            "", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPChangeCancelDateByLogin(ByVal sLogin As String, ByVal dDateCancel As String)
            ' Sends login, then date. As in the by-id form, no result is read, and errors surface
            ' only as exceptions from Invoke.
            Me.Invoke("SOAPChangeCancelDateByLogin", New Object() {sLogin, dDateCancel})
        End Sub
        
        Public Overloads Sub SOAPChangeCancelDateByLoginAsync(ByVal sLogin As String, ByVal dDateCancel As String)
            Me.SOAPChangeCancelDateByLoginAsync(sLogin, dDateCancel, Nothing)
        End Sub
        
        Public Overloads Sub SOAPChangeCancelDateByLoginAsync(ByVal sLogin As String, ByVal dDateCancel As String, ByVal userState As Object)
            If (Me.SOAPChangeCancelDateByLoginOperationCompleted Is Nothing) Then
                Me.SOAPChangeCancelDateByLoginOperationCompleted = AddressOf Me.OnSOAPChangeCancelDateByLoginOperationCompleted
            End If
            Me.InvokeAsync("SOAPChangeCancelDateByLogin", New Object() {sLogin, dDateCancel}, Me.SOAPChangeCancelDateByLoginOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPChangeCancelDateByLoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPChangeCancelDateByLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Like the by-id completion routine, this raises a result-less event; the handler
                ' gets only Error, Cancelled and UserState.
                RaiseEvent SOAPChangeCancelDateByLoginCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns an Integer whose meaning is set by the server; the proxy only converts it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPClosePeriod", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPClosePeriod(ByVal iCourseId As Integer, ByVal sNameCon As String, ByVal vUserGroupId As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' Three arguments in the order course id, sNameCon, vUserGroupId. vUserGroupId is
            ' typed String, so it is sent as a string element whatever it holds.
            Dim results() As Object = Me.Invoke("SOAPClosePeriod", New Object() {iCourseId, sNameCon, vUserGroupId})
            ' A decoded Integer passes through unchanged, while a Nothing element becomes 0 under
            ' CType. A missing value therefore reads the same as a returned 0.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub SOAPClosePeriodAsync(ByVal iCourseId As Integer, ByVal sNameCon As String, ByVal vUserGroupId As String)
            Me.SOAPClosePeriodAsync(iCourseId, sNameCon, vUserGroupId, Nothing)
        End Sub
        
        ''' <summary>
        ''' The three data arguments go into a new array on each call, so several pending calls of
        ''' this operation don't share an argument array.
        ''' </summary>
        Public Overloads Sub SOAPClosePeriodAsync(ByVal iCourseId As Integer, ByVal sNameCon As String, ByVal vUserGroupId As String, ByVal userState As Object)
            If (Me.SOAPClosePeriodOperationCompleted Is Nothing) Then
                Me.SOAPClosePeriodOperationCompleted = AddressOf Me.OnSOAPClosePeriodOperationCompleted
            End If
            Me.InvokeAsync("SOAPClosePeriod", New Object() {iCourseId, sNameCon, vUserGroupId}, Me.SOAPClosePeriodOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPClosePeriodOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPClosePeriodCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' SOAPClosePeriodCompletedEventArgs receives the full Results array, so the
                ' Integer result is read from it on the handler side, not converted here.
                RaiseEvent SOAPClosePeriodCompleted(Me, New SOAPClosePeriodCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Like SOAPClosePeriod, but adds start and end dates as Strings. No date parsing or range
        ''' check happens here, so a start later than the end is sent as given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPClosePeriodByDates", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPClosePeriodByDates(ByVal iCourseId As Integer, ByVal sNameCon As String, ByVal vUserGroupId As String, ByVal dDateStart As String, ByVal dDateEnd As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' RPC parameters are matched by position in this array, so swapping dDateStart and
            ' dDateEnd here would swap them on the server without any error.
            Dim results() As Object = Me.Invoke("SOAPClosePeriodByDates", New Object() {iCourseId, sNameCon, vUserGroupId, dDateStart, dDateEnd})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub SOAPClosePeriodByDatesAsync(ByVal iCourseId As Integer, ByVal sNameCon As String, ByVal vUserGroupId As String, ByVal dDateStart As String, ByVal dDateEnd As String)
            Me.SOAPClosePeriodByDatesAsync(iCourseId, sNameCon, vUserGroupId, dDateStart, dDateEnd, Nothing)
        End Sub
        
        ''' <summary>
        ''' Takes the same five arguments as the synchronous form plus userState; all five are
        ''' forwarded in the same order.
        ''' </summary>
        Public Overloads Sub SOAPClosePeriodByDatesAsync(ByVal iCourseId As Integer, ByVal sNameCon As String, ByVal vUserGroupId As String, ByVal dDateStart As String, ByVal dDateEnd As String, ByVal userState As Object)
            If (Me.SOAPClosePeriodByDatesOperationCompleted Is Nothing) Then
                Me.SOAPClosePeriodByDatesOperationCompleted = AddressOf Me.OnSOAPClosePeriodByDatesOperationCompleted
            End If
            Me.InvokeAsync("SOAPClosePeriodByDates", New Object() {iCourseId, sNameCon, vUserGroupId, dDateStart, dDateEnd}, Me.SOAPClosePeriodByDatesOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPClosePeriodByDatesOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPClosePeriodByDatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Failures reach the handler through SOAPClosePeriodByDatesCompletedEventArgs as
                ' Error, not as an exception in the caller.
                RaiseEvent SOAPClosePeriodByDatesCompleted(Me, New SOAPClosePeriodByDatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Lookup keyed only by course id, returning the String from the Result element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetPeriod", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetPeriod(ByVal iCourseId As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            Dim results() As Object = Me.Invoke("SOAPGetPeriod", New Object() {iCourseId})
            ' If the Result element decodes to Nothing, the caller receives Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SOAPGetPeriodAsync(ByVal iCourseId As Integer)
            Me.SOAPGetPeriodAsync(iCourseId, Nothing)
        End Sub
        
        ''' <summary>
        ''' A single data argument plus userState; the callback is created on first use as in the
        ''' other operations.
        ''' </summary>
        Public Overloads Sub SOAPGetPeriodAsync(ByVal iCourseId As Integer, ByVal userState As Object)
            If (Me.SOAPGetPeriodOperationCompleted Is Nothing) Then
                Me.SOAPGetPeriodOperationCompleted = AddressOf Me.OnSOAPGetPeriodOperationCompleted
            End If
            Me.InvokeAsync("SOAPGetPeriod", New Object() {iCourseId}, Me.SOAPGetPeriodOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPGetPeriodOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPGetPeriodCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPGetPeriodCompleted(Me, New SOAPGetPeriodCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' iIdCon is a Short. A caller with an Integer above 32767 gets a compile error under
        ''' Option Strict On, or an OverflowException at the call under Option Strict Off, before
        ''' any request is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetUsersCon", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetUsersCon(ByVal iIdCon As Short, ByVal sUserGroupName As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' Sends the Short id and the group name, in that order.
            Dim results() As Object = Me.Invoke("SOAPGetUsersCon", New Object() {iIdCon, sUserGroupName})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SOAPGetUsersConAsync(ByVal iIdCon As Short, ByVal sUserGroupName As String)
            Me.SOAPGetUsersConAsync(iIdCon, sUserGroupName, Nothing)
        End Sub
        
        ''' <summary>
        ''' The Short argument is boxed into the object array as a Short, so the request encodes it
        ''' with its 16-bit type.
        ''' </summary>
        Public Overloads Sub SOAPGetUsersConAsync(ByVal iIdCon As Short, ByVal sUserGroupName As String, ByVal userState As Object)
            If (Me.SOAPGetUsersConOperationCompleted Is Nothing) Then
                Me.SOAPGetUsersConOperationCompleted = AddressOf Me.OnSOAPGetUsersConOperationCompleted
            End If
            Me.InvokeAsync("SOAPGetUsersCon", New Object() {iIdCon, sUserGroupName}, Me.SOAPGetUsersConOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPGetUsersConOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPGetUsersConCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPGetUsersConCompleted(Me, New SOAPGetUsersConCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the server's Integer result, read from the first response element; a Nothing
        ''' element converts to 0, as in SOAPClosePeriod.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPAddUserGroup", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPAddUserGroup(ByVal iCourseId As Integer, ByVal sGroupName As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            Dim results() As Object = Me.Invoke("SOAPAddUserGroup", New Object() {iCourseId, sGroupName})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub SOAPAddUserGroupAsync(ByVal iCourseId As Integer, ByVal sGroupName As String)
            Me.SOAPAddUserGroupAsync(iCourseId, sGroupName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Course id and sGroupName are forwarded in the same order as the synchronous call.
        ''' </summary>
        Public Overloads Sub SOAPAddUserGroupAsync(ByVal iCourseId As Integer, ByVal sGroupName As String, ByVal userState As Object)
            If (Me.SOAPAddUserGroupOperationCompleted Is Nothing) Then
                Me.SOAPAddUserGroupOperationCompleted = AddressOf Me.OnSOAPAddUserGroupOperationCompleted
            End If
            Me.InvokeAsync("SOAPAddUserGroup", New Object() {iCourseId, sGroupName}, Me.SOAPAddUserGroupOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPAddUserGroupOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPAddUserGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPAddUserGroupCompleted(Me, New SOAPAddUserGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the group id and sGroupName. With no return value, the only sign of failure is an
        ''' exception from Invoke.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPEditUserGroup", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPEditUserGroup(ByVal iUserGroupId As Integer, ByVal sGroupName As String)
            Me.Invoke("SOAPEditUserGroup", New Object() {iUserGroupId, sGroupName})
        End Sub
        
        Public Overloads Sub SOAPEditUserGroupAsync(ByVal iUserGroupId As Integer, ByVal sGroupName As String)
            Me.SOAPEditUserGroupAsync(iUserGroupId, sGroupName, Nothing)
        End Sub
        
        ''' <summary>
        ''' No result to deliver, so completion goes through a plain AsyncCompletedEventArgs event.
        ''' </summary>
        Public Overloads Sub SOAPEditUserGroupAsync(ByVal iUserGroupId As Integer, ByVal sGroupName As String, ByVal userState As Object)
            If (Me.SOAPEditUserGroupOperationCompleted Is Nothing) Then
                Me.SOAPEditUserGroupOperationCompleted = AddressOf Me.OnSOAPEditUserGroupOperationCompleted
            End If
            Me.InvokeAsync("SOAPEditUserGroup", New Object() {iUserGroupId, sGroupName}, Me.SOAPEditUserGroupOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPEditUserGroupOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPEditUserGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' invokeArgs.Results is not used here, because the operation returns nothing.
                RaiseEvent SOAPEditUserGroupCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only iUserGroupId, passed in a one-element array; nothing is returned.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPDelUserGroup", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPDelUserGroup(ByVal iUserGroupId As Integer)
            Me.Invoke("SOAPDelUserGroup", New Object() {iUserGroupId})
        End Sub
        
        Public Overloads Sub SOAPDelUserGroupAsync(ByVal iUserGroupId As Integer)
            Me.SOAPDelUserGroupAsync(iUserGroupId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Completion is reported through SOAPDelUserGroupCompleted, with only Error, Cancelled and
        ''' UserState.
        ''' </summary>
        Public Overloads Sub SOAPDelUserGroupAsync(ByVal iUserGroupId As Integer, ByVal userState As Object)
            If (Me.SOAPDelUserGroupOperationCompleted Is Nothing) Then
                Me.SOAPDelUserGroupOperationCompleted = AddressOf Me.OnSOAPDelUserGroupOperationCompleted
            End If
            Me.InvokeAsync("SOAPDelUserGroup", New Object() {iUserGroupId}, Me.SOAPDelUserGroupOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPDelUserGroupOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPDelUserGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPDelUserGroupCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a single String from the Result element for the given course id; callers parse
        ''' any structure in it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetUserGroups", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetUserGroups(ByVal iCourseId As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            Dim results() As Object = Me.Invoke("SOAPGetUserGroups", New Object() {iCourseId})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SOAPGetUserGroupsAsync(ByVal iCourseId As Integer)
            Me.SOAPGetUserGroupsAsync(iCourseId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses its own cached callback, so completions of this operation never raise another
        ''' operation's event.
        ''' </summary>
        Public Overloads Sub SOAPGetUserGroupsAsync(ByVal iCourseId As Integer, ByVal userState As Object)
            If (Me.SOAPGetUserGroupsOperationCompleted Is Nothing) Then
                Me.SOAPGetUserGroupsOperationCompleted = AddressOf Me.OnSOAPGetUserGroupsOperationCompleted
            End If
            Me.InvokeAsync("SOAPGetUserGroups", New Object() {iCourseId}, Me.SOAPGetUserGroupsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPGetUserGroupsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPGetUserGroupsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPGetUserGroupsCompleted(Me, New SOAPGetUserGroupsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Five arguments, two of them Short (iRoleId and iMembersOnly), so Integer values passed
        ''' by callers are narrowed in the same way as for SOAPGetUsersCon.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetGroupMembers", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetGroupMembers(ByVal iCourseId As Integer, ByVal iUserGroupId As Integer, ByVal iRoleId As Short, ByVal sEnterpriseName As String, ByVal iMembersOnly As Short) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' The order course id, group id, role id, sEnterpriseName, iMembersOnly must match the
            ' parameter list, because the array is matched by position.
            Dim results() As Object = Me.Invoke("SOAPGetGroupMembers", New Object() {iCourseId, iUserGroupId, iRoleId, sEnterpriseName, iMembersOnly})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Supplies Nothing for userState and forwards all five arguments unchanged to the overload
        ''' that takes userState.
        ''' </summary>
        Public Overloads Sub SOAPGetGroupMembersAsync(ByVal iCourseId As Integer, ByVal iUserGroupId As Integer, ByVal iRoleId As Short, ByVal sEnterpriseName As String, ByVal iMembersOnly As Short)
            Me.SOAPGetGroupMembersAsync(iCourseId, iUserGroupId, iRoleId, sEnterpriseName, iMembersOnly, Nothing)
        End Sub
        
    End Class
    
End Namespace
