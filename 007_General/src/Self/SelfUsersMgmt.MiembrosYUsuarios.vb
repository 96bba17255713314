' Client-side proxy for a remote SOAP user-management service, where each operation exists as a
' blocking call and as a pair of event-based Async overloads. A blocking call passes the proxy
' method's name and a positional argument array to the base SoapHttpClientProtocol.Invoke, which
' sends an RPC-encoded request, waits, and returns the response values as an object array whose
' first element is cast to the return type. An Async overload creates a completion delegate on
' first use, keeps it in a per-operation field and starts InvokeAsync. The matching On...Completed
' handler later turns the generic InvokeCompletedEventArgs into that operation's Completed event.
' The delegate fields and event backing fields belong to the proxy instance and are shared by
' every call made through it.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Self
    
    Partial Public Class SelfUsersMgmt
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts the group-members request without blocking. The five values go into the array in
        ''' the service's parameter order, because the RPC request is built by position; reordering
        ''' them would swap values in the request without any error from the proxy.
        ''' </summary>
        Public Overloads Sub SOAPGetGroupMembersAsync(ByVal iCourseId As Integer, ByVal iUserGroupId As Integer, ByVal iRoleId As Short, ByVal sEnterpriseName As String, ByVal iMembersOnly As Short, ByVal userState As Object)
            ' The completion delegate is created only on the first asynchronous call and then kept
            ' in the field, so later calls on this instance reuse it instead of allocating a new
            ' one.
            If (Me.SOAPGetGroupMembersOperationCompleted Is Nothing) Then
                Me.SOAPGetGroupMembersOperationCompleted = AddressOf Me.OnSOAPGetGroupMembersOperationCompleted
            End If
            ' InvokeAsync returns at once. When the response, a fault or a cancellation arrives,
            ' the base class calls the stored delegate with an InvokeCompletedEventArgs, posted
            ' through the AsyncOperation created when the call started, and hands userState back
            ' unchanged so callers can tell overlapping requests apart.
            Me.InvokeAsync("SOAPGetGroupMembers", New Object() {iCourseId, iUserGroupId, iRoleId, sEnterpriseName, iMembersOnly}, Me.SOAPGetGroupMembersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges the base-class callback to the public event; arg is typed Object because the
        ''' SendOrPostCallback delegate signature requires it.
        ''' </summary>
        Private Sub OnSOAPGetGroupMembersOperationCompleted(ByVal arg As Object)
            ' The event backing field is Nothing while no handler is subscribed, and then the
            ' completed result is dropped without building any event arguments.
            If (Not (Me.SOAPGetGroupMembersCompletedEvent) Is Nothing) Then
                ' InvokeAsync gives its callback an InvokeCompletedEventArgs. Results holds the
                ' decoded return values, Error holds any fault or transport exception, and
                ' Cancelled tells whether CancelAsync stopped the call.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array goes to the operation-specific event arguments, which
                ' wrap the service's return value for subscribers.
                RaiseEvent SOAPGetGroupMembersCompleted(Me, New SOAPGetGroupMembersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' RPC-style SOAP binding: the first string becomes the SOAPAction header, and both
        ''' namespaces qualify the request and response wrapper elements, so all three must match
        ''' the server's contract.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPAddUsersToGroup", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPAddUsersToGroup(ByVal iUserGroupId As Integer, ByVal iUserId As Integer)
            ' The first Invoke argument names this proxy method, and the base class uses that name
            ' to find the method's SOAP metadata, so renaming the method without changing the
            ' string breaks the call. Invoke blocks until the reply arrives and throws a
            ' SoapException if the server returns a fault, so a failed add appears as an
            ' exception, not as a return value.
            Me.Invoke("SOAPAddUsersToGroup", New Object() {iUserGroupId, iUserId})
        End Sub
        
        ''' <summary>
        ''' Passes Nothing as userState; the completion event still fires, but its UserState cannot
        ''' show which of several overlapping calls finished.
        ''' </summary>
        Public Overloads Sub SOAPAddUsersToGroupAsync(ByVal iUserGroupId As Integer, ByVal iUserId As Integer)
            Me.SOAPAddUsersToGroupAsync(iUserGroupId, iUserId, Nothing)
        End Sub
        
        Public Overloads Sub SOAPAddUsersToGroupAsync(ByVal iUserGroupId As Integer, ByVal iUserId As Integer, ByVal userState As Object)
            If (Me.SOAPAddUsersToGroupOperationCompleted Is Nothing) Then
                Me.SOAPAddUsersToGroupOperationCompleted = AddressOf Me.OnSOAPAddUsersToGroupOperationCompleted
            End If
            ' Group id first, then user id, matching the order the RPC message declares.
            Me.InvokeAsync("SOAPAddUsersToGroup", New Object() {iUserGroupId, iUserId}, Me.SOAPAddUsersToGroupOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPAddUsersToGroupOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPAddUsersToGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The operation returns no value, so the plain AsyncCompletedEventArgs is used: it
                ' carries only Error, Cancelled and UserState, and the Results array from the base
                ' class is not passed on.
                RaiseEvent SOAPAddUsersToGroupCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the add operation, the user identifier here is declared as String, so the request
        ''' carries the id as text rather than as an integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPRemoveUsersFromGroup", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPRemoveUsersFromGroup(ByVal iUserGroupId As Integer, ByVal iUserId As String)
            ' Blocks until the server replies; no value comes back, and a fault surfaces as an
            ' exception from Invoke.
            Me.Invoke("SOAPRemoveUsersFromGroup", New Object() {iUserGroupId, iUserId})
        End Sub
        
        ''' <summary>
        ''' Forwards to the three-argument overload with Nothing as userState.
        ''' </summary>
        Public Overloads Sub SOAPRemoveUsersFromGroupAsync(ByVal iUserGroupId As Integer, ByVal iUserId As String)
            Me.SOAPRemoveUsersFromGroupAsync(iUserGroupId, iUserId, Nothing)
        End Sub
        
        Public Overloads Sub SOAPRemoveUsersFromGroupAsync(ByVal iUserGroupId As Integer, ByVal iUserId As String, ByVal userState As Object)
            If (Me.SOAPRemoveUsersFromGroupOperationCompleted Is Nothing) Then
                Me.SOAPRemoveUsersFromGroupOperationCompleted = AddressOf Me.OnSOAPRemoveUsersFromGroupOperationCompleted
            End If
            ' The array mirrors the synchronous call, with the id passed as the same String value.
            Me.InvokeAsync("SOAPRemoveUsersFromGroup", New Object() {iUserGroupId, iUserId}, Me.SOAPRemoveUsersFromGroupOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPRemoveUsersFromGroupOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPRemoveUsersFromGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Reported like the other void operations; subscribers check Error to learn
                ' whether the removal went through, because no Result value exists.
                RaiseEvent SOAPRemoveUsersFromGroupCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The return value is taken from the response element named Result, as the
        ''' SoapElementAttribute on the return type declares; the proxy passes the string on without
        ''' parsing it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetUserGroupsInCourse", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetUserGroupsInCourse(ByVal iUserId As Integer, ByVal iCourseId As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' results(0) is the return value. Invoke places any ByRef outputs after it, and this
            ' method has none.
            Dim results() As Object = Me.Invoke("SOAPGetUserGroupsInCourse", New Object() {iUserId, iCourseId})
            ' When results(0) is Nothing, CType yields Nothing for a String instead of throwing,
            ' so callers can receive Nothing here.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SOAPGetUserGroupsInCourseAsync(ByVal iUserId As Integer, ByVal iCourseId As Integer)
            Me.SOAPGetUserGroupsInCourseAsync(iUserId, iCourseId, Nothing)
        End Sub
        
        Public Overloads Sub SOAPGetUserGroupsInCourseAsync(ByVal iUserId As Integer, ByVal iCourseId As Integer, ByVal userState As Object)
            If (Me.SOAPGetUserGroupsInCourseOperationCompleted Is Nothing) Then
                Me.SOAPGetUserGroupsInCourseOperationCompleted = AddressOf Me.OnSOAPGetUserGroupsInCourseOperationCompleted
            End If
            ' User id comes before course id here, the reverse of the group-members call, which
            ' takes the course first; each array keeps its own method's order.
            Me.InvokeAsync("SOAPGetUserGroupsInCourse", New Object() {iUserId, iCourseId}, Me.SOAPGetUserGroupsInCourseOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPGetUserGroupsInCourseOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPGetUserGroupsInCourseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPGetUserGroupsInCourseCompleted(Me, New SOAPGetUserGroupsInCourseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Campus user search: the three Short filters and the search text are sent unchanged. The
        ''' two cancel-date bounds are plain strings, so their format is up to the caller and the
        ''' proxy neither checks nor converts them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetCampusUsers", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetCampusUsers(ByVal iCampusId As Short, ByVal iRoleId As Short, ByVal iField As Short, ByVal sSearchUser As String, ByVal dCancelDateStart As String, ByVal dCancelDateEnd As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' The Short parameters are 16-bit, so an Integer value above 32767 in the calling
            ' code, for example 40000, overflows at the conversion to Short before any request is
            ' built.
            Dim results() As Object = Me.Invoke("SOAPGetCampusUsers", New Object() {iCampusId, iRoleId, iField, sSearchUser, dCancelDateStart, dCancelDateEnd})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards all six filters plus Nothing as userState.
        ''' </summary>
        Public Overloads Sub SOAPGetCampusUsersAsync(ByVal iCampusId As Short, ByVal iRoleId As Short, ByVal iField As Short, ByVal sSearchUser As String, ByVal dCancelDateStart As String, ByVal dCancelDateEnd As String)
            Me.SOAPGetCampusUsersAsync(iCampusId, iRoleId, iField, sSearchUser, dCancelDateStart, dCancelDateEnd, Nothing)
        End Sub
        
        Public Overloads Sub SOAPGetCampusUsersAsync(ByVal iCampusId As Short, ByVal iRoleId As Short, ByVal iField As Short, ByVal sSearchUser As String, ByVal dCancelDateStart As String, ByVal dCancelDateEnd As String, ByVal userState As Object)
            If (Me.SOAPGetCampusUsersOperationCompleted Is Nothing) Then
                Me.SOAPGetCampusUsersOperationCompleted = AddressOf Me.OnSOAPGetCampusUsersOperationCompleted
            End If
            ' Same six values in the same order as the blocking call, so both forms send identical
            ' requests.
            Me.InvokeAsync("SOAPGetCampusUsers", New Object() {iCampusId, iRoleId, iField, sSearchUser, dCancelDateStart, dCancelDateEnd}, Me.SOAPGetCampusUsersOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPGetCampusUsersOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPGetCampusUsersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is wrapped for subscribers; the Result string is not read in this
                ' handler.
                RaiseEvent SOAPGetCampusUsersCompleted(Me, New SOAPGetCampusUsersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Extended campus user search: the first six parameters match SOAPGetCampusUsers, and four
        ''' more strings add start and end bounds for start dates and expire dates, giving three
        ''' date ranges as text pairs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetCampusUsers2", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetCampusUsers2(ByVal iCampusId As Short, ByVal iRoleId As Short, ByVal iField As Short, ByVal sSearchUser As String, ByVal dCancelDateStart As String, ByVal dCancelDateEnd As String, ByVal dStartDateStart As String, ByVal dStartdateEnd As String, ByVal dExpireDateStart As String, ByVal dExpireDateEnd As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' Ten values; each date pair is start then end, so swapping a pair in this array would
            ' send a reversed range with no error from the proxy.
            Dim results() As Object = Me.Invoke("SOAPGetCampusUsers2", New Object() {iCampusId, iRoleId, iField, sSearchUser, dCancelDateStart, dCancelDateEnd, dStartDateStart, dStartdateEnd, dExpireDateStart, dExpireDateEnd})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SOAPGetCampusUsers2Async(ByVal iCampusId As Short, ByVal iRoleId As Short, ByVal iField As Short, ByVal sSearchUser As String, ByVal dCancelDateStart As String, ByVal dCancelDateEnd As String, ByVal dStartDateStart As String, ByVal dStartdateEnd As String, ByVal dExpireDateStart As String, ByVal dExpireDateEnd As String)
            ' Forwards the ten filters unchanged, with Nothing as userState.
            Me.SOAPGetCampusUsers2Async(iCampusId, iRoleId, iField, sSearchUser, dCancelDateStart, dCancelDateEnd, dStartDateStart, dStartdateEnd, dExpireDateStart, dExpireDateEnd, Nothing)
        End Sub
        
        Public Overloads Sub SOAPGetCampusUsers2Async(ByVal iCampusId As Short, ByVal iRoleId As Short, ByVal iField As Short, ByVal sSearchUser As String, ByVal dCancelDateStart As String, ByVal dCancelDateEnd As String, ByVal dStartDateStart As String, ByVal dStartdateEnd As String, ByVal dExpireDateStart As String, ByVal dExpireDateEnd As String, ByVal userState As Object)
            ' This operation has its own delegate field and event, separate from the six-argument
            ' search, so results of the two searches reach different subscribers even when both
            ' are running at once.
            If (Me.SOAPGetCampusUsers2OperationCompleted Is Nothing) Then
                Me.SOAPGetCampusUsers2OperationCompleted = AddressOf Me.OnSOAPGetCampusUsers2OperationCompleted
            End If
            Me.InvokeAsync("SOAPGetCampusUsers2", New Object() {iCampusId, iRoleId, iField, sSearchUser, dCancelDateStart, dCancelDateEnd, dStartDateStart, dStartdateEnd, dExpireDateStart, dExpireDateEnd}, Me.SOAPGetCampusUsers2OperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPGetCampusUsers2OperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPGetCampusUsers2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPGetCampusUsers2Completed(Me, New SOAPGetCampusUsers2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks a user up by e-mail address; the proxy sends the address exactly as given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetUserByEmail", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetUserByEmail(ByVal sEmail As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' The single reply value is the Result string, cast the same way as in the other
            ' lookups.
            Dim results() As Object = Me.Invoke("SOAPGetUserByEmail", New Object() {sEmail})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SOAPGetUserByEmailAsync(ByVal sEmail As String)
            Me.SOAPGetUserByEmailAsync(sEmail, Nothing)
        End Sub
        
        Public Overloads Sub SOAPGetUserByEmailAsync(ByVal sEmail As String, ByVal userState As Object)
            If (Me.SOAPGetUserByEmailOperationCompleted Is Nothing) Then
                Me.SOAPGetUserByEmailOperationCompleted = AddressOf Me.OnSOAPGetUserByEmailOperationCompleted
            End If
            ' Adds only the address to the argument array; userState travels alongside and returns
            ' in the event.
            Me.InvokeAsync("SOAPGetUserByEmail", New Object() {sEmail}, Me.SOAPGetUserByEmailOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPGetUserByEmailOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPGetUserByEmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPGetUserByEmailCompleted(Me, New SOAPGetUserByEmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Lookup by numeric user id; the reply is one Result string, like the e-mail and login
        ''' lookups.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetUserByUserId", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetUserByUserId(ByVal iUserId As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            Dim results() As Object = Me.Invoke("SOAPGetUserByUserId", New Object() {iUserId})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub SOAPGetUserByUserIdAsync(ByVal iUserId As Integer)
            Me.SOAPGetUserByUserIdAsync(iUserId, Nothing)
        End Sub
        
        Public Overloads Sub SOAPGetUserByUserIdAsync(ByVal iUserId As Integer, ByVal userState As Object)
            If (Me.SOAPGetUserByUserIdOperationCompleted Is Nothing) Then
                Me.SOAPGetUserByUserIdOperationCompleted = AddressOf Me.OnSOAPGetUserByUserIdOperationCompleted
            End If
            ' The id is boxed into the Object array; the serializer encodes it as an integer from
            ' the method's declared type.
            Me.InvokeAsync("SOAPGetUserByUserId", New Object() {iUserId}, Me.SOAPGetUserByUserIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPGetUserByUserIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPGetUserByUserIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPGetUserByUserIdCompleted(Me, New SOAPGetUserByUserIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Lookup by login name, returning the service's Result string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetUserByLogin", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetUserByLogin(ByVal sLogin As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            Dim results() As Object = Me.Invoke("SOAPGetUserByLogin", New Object() {sLogin})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SOAPGetUserByLoginAsync(ByVal sLogin As String)
            Me.SOAPGetUserByLoginAsync(sLogin, Nothing)
        End Sub
        
        Public Overloads Sub SOAPGetUserByLoginAsync(ByVal sLogin As String, ByVal userState As Object)
            If (Me.SOAPGetUserByLoginOperationCompleted Is Nothing) Then
                Me.SOAPGetUserByLoginOperationCompleted = AddressOf Me.OnSOAPGetUserByLoginOperationCompleted
            End If
            ' Same single-argument array as the blocking call, so both forms produce the same
            ' request.
            Me.InvokeAsync("SOAPGetUserByLogin", New Object() {sLogin}, Me.SOAPGetUserByLoginOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPGetUserByLoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPGetUserByLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPGetUserByLoginCompleted(Me, New SOAPGetUserByLoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetGroupsByCampusId", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetGroupsByCampusId(ByVal iCampusId As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            Dim results() As Object = Me.Invoke("SOAPGetGroupsByCampusId", New Object() {iCampusId})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SOAPGetGroupsByCampusIdAsync(ByVal iCampusId As Integer)
            Me.SOAPGetGroupsByCampusIdAsync(iCampusId, Nothing)
        End Sub
        
        Public Overloads Sub SOAPGetGroupsByCampusIdAsync(ByVal iCampusId As Integer, ByVal userState As Object)
            If (Me.SOAPGetGroupsByCampusIdOperationCompleted Is Nothing) Then
                Me.SOAPGetGroupsByCampusIdOperationCompleted = AddressOf Me.OnSOAPGetGroupsByCampusIdOperationCompleted
            End If
            ' Starts the group listing asynchronously; completion is reported through this
            ' operation's own event.
            Me.InvokeAsync("SOAPGetGroupsByCampusId", New Object() {iCampusId}, Me.SOAPGetGroupsByCampusIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPGetGroupsByCampusIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPGetGroupsByCampusIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPGetGroupsByCampusIdCompleted(Me, New SOAPGetGroupsByCampusIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Lists courses for one group id; the reply is the service's Result string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPGetCoursesByGroupId", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPGetCoursesByGroupId(ByVal iGroupId As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            Dim results() As Object = Me.Invoke("SOAPGetCoursesByGroupId", New Object() {iGroupId})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SOAPGetCoursesByGroupIdAsync(ByVal iGroupId As Integer)
            Me.SOAPGetCoursesByGroupIdAsync(iGroupId, Nothing)
        End Sub
        
        Public Overloads Sub SOAPGetCoursesByGroupIdAsync(ByVal iGroupId As Integer, ByVal userState As Object)
            If (Me.SOAPGetCoursesByGroupIdOperationCompleted Is Nothing) Then
                Me.SOAPGetCoursesByGroupIdOperationCompleted = AddressOf Me.OnSOAPGetCoursesByGroupIdOperationCompleted
            End If
            ' The group id is the only argument; userState stays with the caller's side and is not
            ' sent to the server.
            Me.InvokeAsync("SOAPGetCoursesByGroupId", New Object() {iGroupId}, Me.SOAPGetCoursesByGroupIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPGetCoursesByGroupIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPGetCoursesByGroupIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPGetCoursesByGroupIdCompleted(Me, New SOAPGetCoursesByGroupIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Creates a supervisor account from nine string fields and returns the Integer Result from
        ''' the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPAddSupervisor", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Function SOAPAddSupervisor(ByVal sLogin As String, ByVal sPass As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' All nine values, including the date and course fields, are sent as strings in
            ' parameter order; the proxy checks neither length nor format.
            Dim results() As Object = Me.Invoke("SOAPAddSupervisor", New Object() {sLogin, sPass, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire, sExtraInfo})
            ' CType of Nothing to Integer gives 0 in VB, so a response without a Result value
            ' reads as 0 instead of raising an error.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Nine-argument form that passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub SOAPAddSupervisorAsync(ByVal sLogin As String, ByVal sPass As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String)
            Me.SOAPAddSupervisorAsync(sLogin, sPass, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire, sExtraInfo, Nothing)
        End Sub
        
        Public Overloads Sub SOAPAddSupervisorAsync(ByVal sLogin As String, ByVal sPass As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal sExtraInfo As String, ByVal userState As Object)
            If (Me.SOAPAddSupervisorOperationCompleted Is Nothing) Then
                Me.SOAPAddSupervisorOperationCompleted = AddressOf Me.OnSOAPAddSupervisorOperationCompleted
            End If
            ' Builds the same nine-element array as the blocking call, in the same order.
            Me.InvokeAsync("SOAPAddSupervisor", New Object() {sLogin, sPass, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire, sExtraInfo}, Me.SOAPAddSupervisorOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPAddSupervisorOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPAddSupervisorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' SOAPAddSupervisorCompletedEventArgs receives the raw Results array, so the
                ' Integer from the service is taken from it there and not in this handler.
                RaiseEvent SOAPAddSupervisorCompleted(Me, New SOAPAddSupervisorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Deletes by user id; nothing is returned, so success shows only as Invoke finishing
        ''' without an exception.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPDelSupervisorById", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPDelSupervisorById(ByVal iUserId As Integer)
            Me.Invoke("SOAPDelSupervisorById", New Object() {iUserId})
        End Sub
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub SOAPDelSupervisorByIdAsync(ByVal iUserId As Integer)
            Me.SOAPDelSupervisorByIdAsync(iUserId, Nothing)
        End Sub
        
        Public Overloads Sub SOAPDelSupervisorByIdAsync(ByVal iUserId As Integer, ByVal userState As Object)
            If (Me.SOAPDelSupervisorByIdOperationCompleted Is Nothing) Then
                Me.SOAPDelSupervisorByIdOperationCompleted = AddressOf Me.OnSOAPDelSupervisorByIdOperationCompleted
            End If
            ' The single id is the whole request body; this operation's own delegate field
            ' receives the completion.
            Me.InvokeAsync("SOAPDelSupervisorById", New Object() {iUserId}, Me.SOAPDelSupervisorByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOAPDelSupervisorByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPDelSupervisorByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Like the add and remove group calls, only Error, Cancelled and UserState reach
                ' subscribers, because the operation has no return value.
                RaiseEvent SOAPDelSupervisorByIdCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
