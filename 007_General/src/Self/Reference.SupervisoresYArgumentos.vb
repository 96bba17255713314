' Client proxy calls to a remote SOAP user-management service: deleting and editing supervisors,
' reading a student's course statistics, setting or clearing exemptions and drop-outs, and
' checking course or user-group membership. Each operation has a blocking form and an event-based
' asynchronous form. The blocking method passes the operation name and an argument array to the
' base Invoke and, when the operation returns a value, casts the first result element. The Async
' overloads lazily store a callback delegate and start InvokeAsync. The private completion handler
' wraps the outcome in event args and raises the matching Completed event. The event args classes
' at the end keep the raw result array and expose Result only after any error or cancellation has
' been rethrown.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Self
    
    Partial Public Class SelfUsersMgmt
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Event SOAPDelSupervisorByLoginCompleted As SOAPDelSupervisorByLoginCompletedEventHandler
        
        '''<remarks/>
        Public Event SOAPEditSupervisorByIdCompleted As SOAPEditSupervisorByIdCompletedEventHandler
        
        '''<remarks/>
        Public Event SOAPEditSupervisorByLoginCompleted As SOAPEditSupervisorByLoginCompletedEventHandler
        
        '''<remarks/>
        Public Event SOAPStatisticsDataStudentbyCourseCompleted As SOAPStatisticsDataStudentbyCourseCompletedEventHandler
        
        '''<remarks/>
        Public Event SOAPSetUserExemptCompleted As SOAPSetUserExemptCompletedEventHandler
        
        '''<remarks/>
        Public Event SOAPSetUserNoExemptCompleted As SOAPSetUserNoExemptCompletedEventHandler
        
        '''<remarks/>
        Public Event SOAPDropOutUserCompleted As SOAPDropOutUserCompletedEventHandler
        
        '''<remarks/>
        Public Event SOAPCancelDropOutUserCompleted As SOAPCancelDropOutUserCompletedEventHandler
        
        '''<remarks/>
        Public Event SOAPIsStudentInCourseJoinedCompleted As SOAPIsStudentInCourseJoinedCompletedEventHandler
        
        '''<remarks/>
        Public Event SOAPIsStudentInUserGroupJoinedCompleted As SOAPIsStudentInUserGroupJoinedCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPDelSupervisorByLogin", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPDelSupervisorByLogin(ByVal sLogin As String)
            ' Blocks until the service replies; the operation returns no value, so the result
            ' array from Invoke is dropped. A SOAP fault or transport failure surfaces here as an
            ' exception, not as a return value.
            Me.Invoke("SOAPDelSupervisorByLogin", New Object() {sLogin})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPDelSupervisorByLoginAsync(ByVal sLogin As String)
            ' Forwards with a Nothing userState, so the caller cannot tell this call apart from
            ' others when it completes. It also cannot target this call alone through CancelAsync.
            Me.SOAPDelSupervisorByLoginAsync(sLogin, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPDelSupervisorByLoginAsync(ByVal sLogin As String, ByVal userState As Object)
            ' The callback delegate is created only on the first asynchronous call and reused for
            ' later ones, so repeated calls share one SendOrPostCallback instance.
            If (Me.SOAPDelSupervisorByLoginOperationCompleted Is Nothing) Then
                Me.SOAPDelSupervisorByLoginOperationCompleted = AddressOf Me.OnSOAPDelSupervisorByLoginOperationCompleted
            End If
            ' Returns at once; the result arrives later through the callback. The operation name
            ' string must match the one used by the blocking method, because the base class looks
            ' up the SOAP method by this name.
            Me.InvokeAsync("SOAPDelSupervisorByLogin", New Object() {sLogin}, Me.SOAPDelSupervisorByLoginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous call ends, whether it succeeded, failed or was cancelled. The
        ''' arg parameter is the InvokeCompletedEventArgs built by the base class.
        ''' </summary>
        Private Sub OnSOAPDelSupervisorByLoginOperationCompleted(ByVal arg As Object)
            ' Tests the event's hidden backing delegate so that no event args are built when
            ' nobody has subscribed.
            If (Not (Me.SOAPDelSupervisorByLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A void operation has no result to carry, so plain AsyncCompletedEventArgs passes
                ' on only the error, the cancelled flag and the caller's userState.
                RaiseEvent SOAPDelSupervisorByLoginCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPEditSupervisorById", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPEditSupervisorById(ByVal iUserId As Integer, ByVal sLogin As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String)
            ' The array order must follow the parameter order of the method signature, because
            ' RPC-style SOAP maps arguments by position. dCancelDate, sCoursesStart and
            ' sCoursesExpire travel as strings, so their text format is left to the caller and the
            ' service.
            Me.Invoke("SOAPEditSupervisorById", New Object() {iUserId, sLogin, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPEditSupervisorByIdAsync(ByVal iUserId As Integer, ByVal sLogin As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String)
            ' Same as the overload below with a Nothing userState.
            Me.SOAPEditSupervisorByIdAsync(iUserId, sLogin, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPEditSupervisorByIdAsync(ByVal iUserId As Integer, ByVal sLogin As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal userState As Object)
            ' Lazy one-time creation of the shared callback, as in the other Async methods.
            If (Me.SOAPEditSupervisorByIdOperationCompleted Is Nothing) Then
                Me.SOAPEditSupervisorByIdOperationCompleted = AddressOf Me.OnSOAPEditSupervisorByIdOperationCompleted
            End If
            ' Sends the same eight arguments in the same order as the blocking
            ' SOAPEditSupervisorById call.
            Me.InvokeAsync("SOAPEditSupervisorById", New Object() {iUserId, sLogin, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire}, Me.SOAPEditSupervisorByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPEditSupervisorByIdOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the completion is discarded, including any error from the call.
            If (Not (Me.SOAPEditSupervisorByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPEditSupervisorByIdCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPEditSupervisorByLogin", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPEditSupervisorByLogin(ByVal sPrevLogin As String, ByVal sLogin As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String)
            ' sPrevLogin comes first and is separate from sLogin, so the supervisor can be found
            ' by the old login while the new one is sent alongside it.
            Me.Invoke("SOAPEditSupervisorByLogin", New Object() {sPrevLogin, sLogin, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPEditSupervisorByLoginAsync(ByVal sPrevLogin As String, ByVal sLogin As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String)
            ' Forwards with a Nothing userState.
            Me.SOAPEditSupervisorByLoginAsync(sPrevLogin, sLogin, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPEditSupervisorByLoginAsync(ByVal sPrevLogin As String, ByVal sLogin As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal userState As Object)
            ' The delegate is assigned once and kept for later calls.
            If (Me.SOAPEditSupervisorByLoginOperationCompleted Is Nothing) Then
                Me.SOAPEditSupervisorByLoginOperationCompleted = AddressOf Me.OnSOAPEditSupervisorByLoginOperationCompleted
            End If
            ' Argument order must match the blocking SOAPEditSupervisorByLogin call; swapping
            ' sPrevLogin and sLogin would send the new login as the lookup key.
            Me.InvokeAsync("SOAPEditSupervisorByLogin", New Object() {sPrevLogin, sLogin, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire}, Me.SOAPEditSupervisorByLoginOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPEditSupervisorByLoginOperationCompleted(ByVal arg As Object)
            ' An error from the call is passed only through the raised event, so the edit fails
            ' silently if no handler is attached.
            If (Not (Me.SOAPEditSupervisorByLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPEditSupervisorByLoginCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPStatisticsDataStudentbyCour"& _ 
            "se", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPStatisticsDataStudentbyCourse(ByVal iUserId As Integer, ByVal iCourseId As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' The returned array holds the response parts in order; this operation declares one
            ' part, named Result by the SoapElementAttribute on the return type.
            Dim results() As Object = Me.Invoke("SOAPStatisticsDataStudentbyCourse", New Object() {iUserId, iCourseId})
            ' Element 0 is the String Result. The cast runs under Option Strict Off, so a value of
            ' another type goes through a VB runtime conversion instead of failing at compile
            ' time.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SOAPStatisticsDataStudentbyCourseAsync(ByVal iUserId As Integer, ByVal iCourseId As Integer)
            ' Forwards with a Nothing userState.
            Me.SOAPStatisticsDataStudentbyCourseAsync(iUserId, iCourseId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPStatisticsDataStudentbyCourseAsync(ByVal iUserId As Integer, ByVal iCourseId As Integer, ByVal userState As Object)
            ' One-time creation of the callback delegate for this operation.
            If (Me.SOAPStatisticsDataStudentbyCourseOperationCompleted Is Nothing) Then
                Me.SOAPStatisticsDataStudentbyCourseOperationCompleted = AddressOf Me.OnSOAPStatisticsDataStudentbyCourseOperationCompleted
            End If
            Me.InvokeAsync("SOAPStatisticsDataStudentbyCourse", New Object() {iUserId, iCourseId}, Me.SOAPStatisticsDataStudentbyCourseOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPStatisticsDataStudentbyCourseOperationCompleted(ByVal arg As Object)
            ' Only builds event args when a handler exists.
            If (Not (Me.SOAPStatisticsDataStudentbyCourseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Unlike the void operations, the result array is handed to the dedicated event
                ' args class, whose Result property reads element 0 later.
                RaiseEvent SOAPStatisticsDataStudentbyCourseCompleted(Me, New SOAPStatisticsDataStudentbyCourseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPSetUserExempt", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPSetUserExempt(ByVal iUserId As Integer, ByVal iCourseId As Integer, ByVal iNote As Integer, ByVal sExemptReason As String)
            ' iNote is sent as an Integer alongside the reason text; the SOAPSetUserNoExempt call
            ' sends no iNote.
            Me.Invoke("SOAPSetUserExempt", New Object() {iUserId, iCourseId, iNote, sExemptReason})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPSetUserExemptAsync(ByVal iUserId As Integer, ByVal iCourseId As Integer, ByVal iNote As Integer, ByVal sExemptReason As String)
            ' Forwards with a Nothing userState.
            Me.SOAPSetUserExemptAsync(iUserId, iCourseId, iNote, sExemptReason, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPSetUserExemptAsync(ByVal iUserId As Integer, ByVal iCourseId As Integer, ByVal iNote As Integer, ByVal sExemptReason As String, ByVal userState As Object)
            ' The delegate is assigned on first use only.
            If (Me.SOAPSetUserExemptOperationCompleted Is Nothing) Then
                Me.SOAPSetUserExemptOperationCompleted = AddressOf Me.OnSOAPSetUserExemptOperationCompleted
            End If
            ' Sends four arguments in the same order as the blocking SOAPSetUserExempt call.
            Me.InvokeAsync("SOAPSetUserExempt", New Object() {iUserId, iCourseId, iNote, sExemptReason}, Me.SOAPSetUserExemptOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPSetUserExemptOperationCompleted(ByVal arg As Object)
            ' The completion is ignored when nobody has subscribed.
            If (Not (Me.SOAPSetUserExemptCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPSetUserExemptCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPSetUserNoExempt", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPSetUserNoExempt(ByVal iUserId As Integer, ByVal iCourseId As Integer, ByVal sExemptReason As String)
            ' Takes the same sExemptReason parameter as SOAPSetUserExempt, but no iNote, so only
            ' three values are sent.
            Me.Invoke("SOAPSetUserNoExempt", New Object() {iUserId, iCourseId, sExemptReason})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPSetUserNoExemptAsync(ByVal iUserId As Integer, ByVal iCourseId As Integer, ByVal sExemptReason As String)
            Me.SOAPSetUserNoExemptAsync(iUserId, iCourseId, sExemptReason, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPSetUserNoExemptAsync(ByVal iUserId As Integer, ByVal iCourseId As Integer, ByVal sExemptReason As String, ByVal userState As Object)
            ' One-time delegate creation, shared by later calls.
            If (Me.SOAPSetUserNoExemptOperationCompleted Is Nothing) Then
                Me.SOAPSetUserNoExemptOperationCompleted = AddressOf Me.OnSOAPSetUserNoExemptOperationCompleted
            End If
            ' Sends the same three arguments in the same order as the blocking call.
            Me.InvokeAsync("SOAPSetUserNoExempt", New Object() {iUserId, iCourseId, sExemptReason}, Me.SOAPSetUserNoExemptOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPSetUserNoExemptOperationCompleted(ByVal arg As Object)
            ' Void operation: a subscriber learns only about success, error or cancellation.
            If (Not (Me.SOAPSetUserNoExemptCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPSetUserNoExemptCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPDropOutUser", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPDropOutUser(ByVal iUserId As Integer, ByVal iCourseId As Integer, ByVal sDropOutReason As String)
            ' Sends the user, the course and the reason text; the call has no return value, so
            ' success is known only because no exception is thrown.
            Me.Invoke("SOAPDropOutUser", New Object() {iUserId, iCourseId, sDropOutReason})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPDropOutUserAsync(ByVal iUserId As Integer, ByVal iCourseId As Integer, ByVal sDropOutReason As String)
            Me.SOAPDropOutUserAsync(iUserId, iCourseId, sDropOutReason, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPDropOutUserAsync(ByVal iUserId As Integer, ByVal iCourseId As Integer, ByVal sDropOutReason As String, ByVal userState As Object)
            ' Lazily stores the completion callback.
            If (Me.SOAPDropOutUserOperationCompleted Is Nothing) Then
                Me.SOAPDropOutUserOperationCompleted = AddressOf Me.OnSOAPDropOutUserOperationCompleted
            End If
            ' Sends the same three arguments in the same order as the blocking SOAPDropOutUser
            ' call.
            Me.InvokeAsync("SOAPDropOutUser", New Object() {iUserId, iCourseId, sDropOutReason}, Me.SOAPDropOutUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPDropOutUserOperationCompleted(ByVal arg As Object)
            ' Only raises the event when a handler is attached.
            If (Not (Me.SOAPDropOutUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPDropOutUserCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPCancelDropOutUser", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPCancelDropOutUser(ByVal iUserId As Integer, ByVal iCourseId As Integer, ByVal sDropOutReason As String)
            ' Takes the same three parameters as SOAPDropOutUser but calls a different server
            ' operation; the operation name string alone selects which one runs.
            Me.Invoke("SOAPCancelDropOutUser", New Object() {iUserId, iCourseId, sDropOutReason})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPCancelDropOutUserAsync(ByVal iUserId As Integer, ByVal iCourseId As Integer, ByVal sDropOutReason As String)
            Me.SOAPCancelDropOutUserAsync(iUserId, iCourseId, sDropOutReason, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPCancelDropOutUserAsync(ByVal iUserId As Integer, ByVal iCourseId As Integer, ByVal sDropOutReason As String, ByVal userState As Object)
            ' One-time creation of the callback for this operation.
            If (Me.SOAPCancelDropOutUserOperationCompleted Is Nothing) Then
                Me.SOAPCancelDropOutUserOperationCompleted = AddressOf Me.OnSOAPCancelDropOutUserOperationCompleted
            End If
            ' Sends the same three arguments in the same order as the blocking call.
            Me.InvokeAsync("SOAPCancelDropOutUser", New Object() {iUserId, iCourseId, sDropOutReason}, Me.SOAPCancelDropOutUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPCancelDropOutUserOperationCompleted(ByVal arg As Object)
            ' The completion is discarded when there is no subscriber.
            If (Not (Me.SOAPCancelDropOutUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPCancelDropOutUserCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPIsStudentInCourseJoined", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPIsStudentInCourseJoined(ByVal iUserId As Integer, ByVal iCourseId As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' Returns one part, named Result, read from element 0.
            Dim results() As Object = Me.Invoke("SOAPIsStudentInCourseJoined", New Object() {iUserId, iCourseId})
            ' The Result is converted to Integer; what each value means is defined by the service,
            ' not here.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SOAPIsStudentInCourseJoinedAsync(ByVal iUserId As Integer, ByVal iCourseId As Integer)
            ' Forwards with a Nothing userState.
            Me.SOAPIsStudentInCourseJoinedAsync(iUserId, iCourseId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPIsStudentInCourseJoinedAsync(ByVal iUserId As Integer, ByVal iCourseId As Integer, ByVal userState As Object)
            ' Lazily stores the completion callback.
            If (Me.SOAPIsStudentInCourseJoinedOperationCompleted Is Nothing) Then
                Me.SOAPIsStudentInCourseJoinedOperationCompleted = AddressOf Me.OnSOAPIsStudentInCourseJoinedOperationCompleted
            End If
            ' Sends the same two arguments in the same order as the blocking call.
            Me.InvokeAsync("SOAPIsStudentInCourseJoined", New Object() {iUserId, iCourseId}, Me.SOAPIsStudentInCourseJoinedOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPIsStudentInCourseJoinedOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPIsStudentInCourseJoinedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer result stays inside the event args until a handler reads Result,
                ' which rethrows any error first.
                RaiseEvent SOAPIsStudentInCourseJoinedCompleted(Me, New SOAPIsStudentInCourseJoinedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPIsStudentInUserGroupJoined"& _ 
            "", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPIsStudentInUserGroupJoined(ByVal iUserId As Integer, ByVal iUserGroupId As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' Same shape as SOAPIsStudentInCourseJoined, but the second argument is a user-group
            ' id instead of a course id.
            Dim results() As Object = Me.Invoke("SOAPIsStudentInUserGroupJoined", New Object() {iUserId, iUserGroupId})
            ' Element 0 holds the Integer Result.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SOAPIsStudentInUserGroupJoinedAsync(ByVal iUserId As Integer, ByVal iUserGroupId As Integer)
            ' Forwards with a Nothing userState.
            Me.SOAPIsStudentInUserGroupJoinedAsync(iUserId, iUserGroupId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SOAPIsStudentInUserGroupJoinedAsync(ByVal iUserId As Integer, ByVal iUserGroupId As Integer, ByVal userState As Object)
            ' One-time delegate creation.
            If (Me.SOAPIsStudentInUserGroupJoinedOperationCompleted Is Nothing) Then
                Me.SOAPIsStudentInUserGroupJoinedOperationCompleted = AddressOf Me.OnSOAPIsStudentInUserGroupJoinedOperationCompleted
            End If
            ' Sends the same two arguments in the same order as the blocking call.
            Me.InvokeAsync("SOAPIsStudentInUserGroupJoined", New Object() {iUserId, iUserGroupId}, Me.SOAPIsStudentInUserGroupJoinedOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPIsStudentInUserGroupJoinedOperationCompleted(ByVal arg As Object)
            ' Events are raised only for existing subscribers.
            If (Not (Me.SOAPIsStudentInUserGroupJoinedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the raw result array on so that Result can read element 0 later.
                RaiseEvent SOAPIsStudentInUserGroupJoinedCompleted(Me, New SOAPIsStudentInUserGroupJoinedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Shadows the base member and passes straight through: the base class cancels the
            ' pending InvokeAsync call whose userState matches. That call then completes with
            ' Cancelled set, so reading Result on its event args throws.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Reports whether the URL points to localhost on a port of 1024 or above. For example, a
        ''' localhost URL on port 8080 gives true; a localhost URL with no port uses the scheme
        ''' default of 80, so it gives false.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and the String.Empty reference return false before any parsing is tried.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' System.Uri throws for a relative or malformed string, so such input raises an
            ' exception instead of returning false.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            ' Any other host, or localhost on a port below 1024, gives false.
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SOAPValidateUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw response parts from the call; Result reads only element 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can build these args; the error, cancelled flag
        ''' and userState go to the base class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Short
            Get
                ' Throws if the call failed or was cancelled, so Result never returns a value from
                ' an unfinished or faulted call.
                Me.RaiseExceptionIfNecessary
                ' The first response part is converted to Short; with a Nothing array or an empty
                ' array, this indexing throws.
                Return CType(Me.results(0),Short)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SOAPIsUserLoggedOnCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the response parts; only element 0 is read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Short
            Get
                ' Rethrows the stored error, or throws when the call was cancelled, before the
                ' value is read.
                Me.RaiseExceptionIfNecessary
                ' Converts element 0 to Short.
                Return CType(Me.results(0),Short)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SOAPAddStudentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw response parts kept for the Result property.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' Checking the error and the cancelled flag first keeps a failed call from
                ' yielding a default Integer.
                Me.RaiseExceptionIfNecessary
                ' Converts the first response part to Integer.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SOAPAddStudent2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same layout as the other args classes: the array is stored as is, without a copy.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' Throws for an error or a cancellation before reading.
                Me.RaiseExceptionIfNecessary
                ' Element 0 converted to Integer.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SOAPAddStudent3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Response parts for the Result property.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' Rethrows a failure or signals a cancellation before any value is returned.
                Me.RaiseExceptionIfNecessary
                ' Element 0 converted to Integer.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SOAPGetAllCampusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Response parts; Result reads the first.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Makes a failed call throw when Result is read instead of returning Nothing.
                Me.RaiseExceptionIfNecessary
                ' Converts element 0 to String; the shape of that text is decided by the service.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SOAPGetCampusCoursesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Response parts kept for Result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws for an error or a cancellation before reading.
                Me.RaiseExceptionIfNecessary
                ' Converts element 0 to String.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
End Namespace
