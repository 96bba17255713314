' Calls remote SOAP operations that delete or edit records keyed by a numeric user id or by a
' login string, add, delete and update secretary records, and change passwords. Each operation
' comes as up to three pieces: a blocking method that calls Invoke with the operation name, an
' Async pair whose short form forwards a Nothing user state to the full form, and a private
' completion handler. The full Async form caches that handler in a per-operation field and passes
' it to InvokeAsync. The handler then turns the framework's completion data into a public
' Completed event. None of the operations return a value, so callers learn only of success,
' failure or cancellation.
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
        ''' Fire-and-forget form: forwards with a Nothing user state, so the Completed event cannot
        ''' tell this call apart from other concurrent deletions started the same way.
        ''' </summary>
        Public Overloads Sub SOAPDelMgmtTeachByIdAsync(ByVal iUserId As Integer)
            Me.SOAPDelMgmtTeachByIdAsync(iUserId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the delete-by-id call without blocking and returns at once. The outcome arrives
        ''' later through the SOAPDelMgmtTeachByIdCompleted event, carrying the userState given
        ''' here.
        ''' </summary>
        Public Overloads Sub SOAPDelMgmtTeachByIdAsync(ByVal iUserId As Integer, ByVal userState As Object)
            ' The callback field is filled on first use and then reused. Every later async call of
            ' this operation passes the same delegate instance instead of allocating a new one.
            If (Me.SOAPDelMgmtTeachByIdOperationCompleted Is Nothing) Then
                Me.SOAPDelMgmtTeachByIdOperationCompleted = AddressOf Me.OnSOAPDelMgmtTeachByIdOperationCompleted
            End If
            ' The first argument must be the name of a method in this class that carries the SOAP
            ' RPC attribute. InvokeAsync reads the action and namespaces from that method, and
            ' serializes the array against its parameter list by position. Renaming the method or
            ' reordering the array silently changes the request. The callback is posted on the
            ' synchronization context captured when the call started, such as the UI thread in a
            ' forms application.
            Me.InvokeAsync("SOAPDelMgmtTeachById", New Object() {iUserId}, Me.SOAPDelMgmtTeachByIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished async delete-by-id call. It receives the framework's completion
        ''' object as a plain Object.
        ''' </summary>
        Private Sub OnSOAPDelMgmtTeachByIdOperationCompleted(ByVal arg As Object)
            ' Reads the compiler-made backing field of the Completed event. When nobody has
            ' subscribed, the cast and the new event-args object are skipped; RaiseEvent alone
            ' would already do nothing.
            If (Not (Me.SOAPDelMgmtTeachByIdCompletedEvent) Is Nothing) Then
                ' InvokeAsync always hands its callback an InvokeCompletedEventArgs, so this cast
                ' holds for callbacks arriving through the cached field.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only Error, Cancelled and UserState are passed on; the result array is dropped.
                ' A server fault or transport failure therefore reaches subscribers as a non-null
                ' Error rather than as a thrown exception.
                RaiseEvent SOAPDelMgmtTeachByIdCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The attribute selects RPC-style SOAP: the action header names the remote operation, and
        ''' request and response elements are placed in the message namespace. The blocking call
        ''' throws on a SOAP fault or a network error and returns nothing on success.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPDelMgmtTeachByLogin", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPDelMgmtTeachByLogin(ByVal sLogin As String)
            ' Sends a one-element array with the login string as given. An empty or Nothing login
            ' is not checked here and is serialized as is.
            Me.Invoke("SOAPDelMgmtTeachByLogin", New Object() {sLogin})
        End Sub
        
        ''' <summary>
        ''' Async delete-by-login with no user state; forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub SOAPDelMgmtTeachByLoginAsync(ByVal sLogin As String)
            Me.SOAPDelMgmtTeachByLoginAsync(sLogin, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy-callback and InvokeAsync pattern as the delete-by-id form. The name passed
        ''' must match the attributed blocking method above.
        ''' </summary>
        Public Overloads Sub SOAPDelMgmtTeachByLoginAsync(ByVal sLogin As String, ByVal userState As Object)
            If (Me.SOAPDelMgmtTeachByLoginOperationCompleted Is Nothing) Then
                Me.SOAPDelMgmtTeachByLoginOperationCompleted = AddressOf Me.OnSOAPDelMgmtTeachByLoginOperationCompleted
            End If
            Me.InvokeAsync("SOAPDelMgmtTeachByLogin", New Object() {sLogin}, Me.SOAPDelMgmtTeachByLoginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the delete-by-login completion into SOAPDelMgmtTeachByLoginCompleted, but only
        ''' when a handler is attached.
        ''' </summary>
        Private Sub OnSOAPDelMgmtTeachByLoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPDelMgmtTeachByLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPDelMgmtTeachByLoginCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The record is picked by iUserId, and every other argument is sent as the new value.
        ''' dCancelDate and sCoursesExpire are plain strings, so no date parsing or formatting
        ''' happens on this side. The text must already be in whatever form the server accepts.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPEditMgmtTeachById", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPEditMgmtTeachById(ByVal iUserId As Integer, ByVal sLogin As String, ByVal iUserType As Short, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesExpire As String)
            ' The eight values go out in exactly the parameter order of this method. iUserType
            ' travels as a Short.
            Me.Invoke("SOAPEditMgmtTeachById", New Object() {iUserId, sLogin, iUserType, sName, sLastName, sEmail, dCancelDate, sCoursesExpire})
        End Sub
        
        ''' <summary>
        ''' Forwards all eight edit values plus a Nothing user state to the full async overload.
        ''' </summary>
        Public Overloads Sub SOAPEditMgmtTeachByIdAsync(ByVal iUserId As Integer, ByVal sLogin As String, ByVal iUserType As Short, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesExpire As String)
            Me.SOAPEditMgmtTeachByIdAsync(iUserId, sLogin, iUserType, sName, sLastName, sEmail, dCancelDate, sCoursesExpire, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same parameters as the blocking edit-by-id plus userState. Both the values and the state
        ''' are captured now and the method returns before the server replies.
        ''' </summary>
        Public Overloads Sub SOAPEditMgmtTeachByIdAsync(ByVal iUserId As Integer, ByVal sLogin As String, ByVal iUserType As Short, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesExpire As String, ByVal userState As Object)
            If (Me.SOAPEditMgmtTeachByIdOperationCompleted Is Nothing) Then
                Me.SOAPEditMgmtTeachByIdOperationCompleted = AddressOf Me.OnSOAPEditMgmtTeachByIdOperationCompleted
            End If
            ' The operation name must stay identical to the blocking method's name so InvokeAsync
            ' finds the same attribute metadata.
            Me.InvokeAsync("SOAPEditMgmtTeachById", New Object() {iUserId, sLogin, iUserType, sName, sLastName, sEmail, dCancelDate, sCoursesExpire}, Me.SOAPEditMgmtTeachByIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SOAPEditMgmtTeachByIdCompleted from the framework's completion data when
        ''' subscribed.
        ''' </summary>
        Private Sub OnSOAPEditMgmtTeachByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPEditMgmtTeachByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPEditMgmtTeachByIdCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Differs from SOAPEditMgmtTeachById only by an extra sCoursesStart string, placed between
        ''' dCancelDate and sCoursesExpire. The two must be kept as separate remote operations
        ''' because the parameter counts differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPEditMgmtTeachById2", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPEditMgmtTeachById2(ByVal iUserId As Integer, ByVal sLogin As String, ByVal iUserType As Short, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String)
            ' Nine values; sCoursesStart is the eighth element, so swapping it with sCoursesExpire
            ' would send each date in the other's slot.
            Me.Invoke("SOAPEditMgmtTeachById2", New Object() {iUserId, sLogin, iUserType, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire})
        End Sub
        
        Public Overloads Sub SOAPEditMgmtTeachById2Async(ByVal iUserId As Integer, ByVal sLogin As String, ByVal iUserType As Short, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String)
            ' Forwards the nine values with a Nothing user state.
            Me.SOAPEditMgmtTeachById2Async(iUserId, sLogin, iUserType, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async counterpart of SOAPEditMgmtTeachById2, using its own cached callback field
        ''' distinct from the non-2 edit.
        ''' </summary>
        Public Overloads Sub SOAPEditMgmtTeachById2Async(ByVal iUserId As Integer, ByVal sLogin As String, ByVal iUserType As Short, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal userState As Object)
            If (Me.SOAPEditMgmtTeachById2OperationCompleted Is Nothing) Then
                Me.SOAPEditMgmtTeachById2OperationCompleted = AddressOf Me.OnSOAPEditMgmtTeachById2OperationCompleted
            End If
            Me.InvokeAsync("SOAPEditMgmtTeachById2", New Object() {iUserId, sLogin, iUserType, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire}, Me.SOAPEditMgmtTeachById2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SOAPEditMgmtTeachById2Completed only when a handler is attached.
        ''' </summary>
        Private Sub OnSOAPEditMgmtTeachById2OperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPEditMgmtTeachById2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPEditMgmtTeachById2Completed(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Login-keyed twin of SOAPEditMgmtTeachById: sPrevLogin takes the first slot where the id
        ''' form has iUserId, and sLogin carries the new login value. Passing the same string in
        ''' both leaves the login unchanged while updating the other fields.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPEditMgmtTeachByLogin", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPEditMgmtTeachByLogin(ByVal sPrevLogin As String, ByVal sLogin As String, ByVal iUserType As Short, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesExpire As String)
            ' Array order is previous login, new login, then the same six values as the id form.
            Me.Invoke("SOAPEditMgmtTeachByLogin", New Object() {sPrevLogin, sLogin, iUserType, sName, sLastName, sEmail, dCancelDate, sCoursesExpire})
        End Sub
        
        Public Overloads Sub SOAPEditMgmtTeachByLoginAsync(ByVal sPrevLogin As String, ByVal sLogin As String, ByVal iUserType As Short, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesExpire As String)
            ' Forwards the edit-by-login values with a Nothing user state.
            Me.SOAPEditMgmtTeachByLoginAsync(sPrevLogin, sLogin, iUserType, sName, sLastName, sEmail, dCancelDate, sCoursesExpire, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts edit-by-login asynchronously. The result is reported only through
        ''' SOAPEditMgmtTeachByLoginCompleted.
        ''' </summary>
        Public Overloads Sub SOAPEditMgmtTeachByLoginAsync(ByVal sPrevLogin As String, ByVal sLogin As String, ByVal iUserType As Short, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesExpire As String, ByVal userState As Object)
            If (Me.SOAPEditMgmtTeachByLoginOperationCompleted Is Nothing) Then
                Me.SOAPEditMgmtTeachByLoginOperationCompleted = AddressOf Me.OnSOAPEditMgmtTeachByLoginOperationCompleted
            End If
            Me.InvokeAsync("SOAPEditMgmtTeachByLogin", New Object() {sPrevLogin, sLogin, iUserType, sName, sLastName, sEmail, dCancelDate, sCoursesExpire}, Me.SOAPEditMgmtTeachByLoginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for edit-by-login; drops results and passes error, cancellation flag
        ''' and user state through.
        ''' </summary>
        Private Sub OnSOAPEditMgmtTeachByLoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPEditMgmtTeachByLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPEditMgmtTeachByLoginCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Login-keyed form of SOAPEditMgmtTeachById2, with the extra sCoursesStart string between
        ''' dCancelDate and sCoursesExpire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPEditMgmtTeachByLogin2", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPEditMgmtTeachByLogin2(ByVal sPrevLogin As String, ByVal sLogin As String, ByVal iUserType As Short, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String)
            ' Nine values, starting with sPrevLogin and sLogin, in the method's parameter order.
            Me.Invoke("SOAPEditMgmtTeachByLogin2", New Object() {sPrevLogin, sLogin, iUserType, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire})
        End Sub
        
        Public Overloads Sub SOAPEditMgmtTeachByLogin2Async(ByVal sPrevLogin As String, ByVal sLogin As String, ByVal iUserType As Short, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String)
            ' Forwards with a Nothing user state to the full async edit-by-login-2 overload.
            Me.SOAPEditMgmtTeachByLogin2Async(sPrevLogin, sLogin, iUserType, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches its own callback field, then issues the async edit-by-login-2 request.
        ''' </summary>
        Public Overloads Sub SOAPEditMgmtTeachByLogin2Async(ByVal sPrevLogin As String, ByVal sLogin As String, ByVal iUserType As Short, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal dCancelDate As String, ByVal sCoursesStart As String, ByVal sCoursesExpire As String, ByVal userState As Object)
            If (Me.SOAPEditMgmtTeachByLogin2OperationCompleted Is Nothing) Then
                Me.SOAPEditMgmtTeachByLogin2OperationCompleted = AddressOf Me.OnSOAPEditMgmtTeachByLogin2OperationCompleted
            End If
            Me.InvokeAsync("SOAPEditMgmtTeachByLogin2", New Object() {sPrevLogin, sLogin, iUserType, sName, sLastName, sEmail, dCancelDate, sCoursesStart, sCoursesExpire}, Me.SOAPEditMgmtTeachByLogin2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SOAPEditMgmtTeachByLogin2Completed when at least one handler is attached.
        ''' </summary>
        Private Sub OnSOAPEditMgmtTeachByLogin2OperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPEditMgmtTeachByLogin2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPEditMgmtTeachByLogin2Completed(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Creates a secretary record. Unlike the edit operations it takes no user type or dates,
        ''' but it does take a password and a campus id, both as strings. sPass is serialized into
        ''' the SOAP body exactly as passed; nothing here transforms it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPAddSecretary", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPAddSecretary(ByVal sLogin As String, ByVal sPass As String, ByVal sCampusId As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String)
            ' Six values in the order login, password, campus id, name, last name, email.
            Me.Invoke("SOAPAddSecretary", New Object() {sLogin, sPass, sCampusId, sName, sLastName, sEmail})
        End Sub
        
        Public Overloads Sub SOAPAddSecretaryAsync(ByVal sLogin As String, ByVal sPass As String, ByVal sCampusId As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String)
            ' Forwards the six values plus a Nothing user state.
            Me.SOAPAddSecretaryAsync(sLogin, sPass, sCampusId, sName, sLastName, sEmail, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async add; the callback field is created once and reused for later adds.
        ''' </summary>
        Public Overloads Sub SOAPAddSecretaryAsync(ByVal sLogin As String, ByVal sPass As String, ByVal sCampusId As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal userState As Object)
            If (Me.SOAPAddSecretaryOperationCompleted Is Nothing) Then
                Me.SOAPAddSecretaryOperationCompleted = AddressOf Me.OnSOAPAddSecretaryOperationCompleted
            End If
            Me.InvokeAsync("SOAPAddSecretary", New Object() {sLogin, sPass, sCampusId, sName, sLastName, sEmail}, Me.SOAPAddSecretaryOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SOAPAddSecretaryCompleted; a failed add shows up only in the Error property.
        ''' </summary>
        Private Sub OnSOAPAddSecretaryOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPAddSecretaryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPAddSecretaryCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Deletes a secretary by numeric id. This is a separate remote operation from
        ''' SOAPDelMgmtTeachById even though the argument shape is the same.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPDelSecretaryById", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPDelSecretaryById(ByVal iUserId As Integer)
            ' Sends only the id; zero or negative ids are not filtered here.
            Me.Invoke("SOAPDelSecretaryById", New Object() {iUserId})
        End Sub
        
        Public Overloads Sub SOAPDelSecretaryByIdAsync(ByVal iUserId As Integer)
            ' Forwards with a Nothing user state.
            Me.SOAPDelSecretaryByIdAsync(iUserId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async delete-secretary-by-id with its own cached callback.
        ''' </summary>
        Public Overloads Sub SOAPDelSecretaryByIdAsync(ByVal iUserId As Integer, ByVal userState As Object)
            If (Me.SOAPDelSecretaryByIdOperationCompleted Is Nothing) Then
                Me.SOAPDelSecretaryByIdOperationCompleted = AddressOf Me.OnSOAPDelSecretaryByIdOperationCompleted
            End If
            Me.InvokeAsync("SOAPDelSecretaryById", New Object() {iUserId}, Me.SOAPDelSecretaryByIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SOAPDelSecretaryByIdCompleted when subscribed.
        ''' </summary>
        Private Sub OnSOAPDelSecretaryByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPDelSecretaryByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPDelSecretaryByIdCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Deletes a secretary by login string instead of id.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPDelSecretaryByLogin", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPDelSecretaryByLogin(ByVal sLogin As String)
            ' One-element array holding the login unchanged.
            Me.Invoke("SOAPDelSecretaryByLogin", New Object() {sLogin})
        End Sub
        
        Public Overloads Sub SOAPDelSecretaryByLoginAsync(ByVal sLogin As String)
            ' Forwards with a Nothing user state.
            Me.SOAPDelSecretaryByLoginAsync(sLogin, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async delete-secretary-by-login with its own cached callback.
        ''' </summary>
        Public Overloads Sub SOAPDelSecretaryByLoginAsync(ByVal sLogin As String, ByVal userState As Object)
            If (Me.SOAPDelSecretaryByLoginOperationCompleted Is Nothing) Then
                Me.SOAPDelSecretaryByLoginOperationCompleted = AddressOf Me.OnSOAPDelSecretaryByLoginOperationCompleted
            End If
            Me.InvokeAsync("SOAPDelSecretaryByLogin", New Object() {sLogin}, Me.SOAPDelSecretaryByLoginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SOAPDelSecretaryByLoginCompleted when subscribed.
        ''' </summary>
        Private Sub OnSOAPDelSecretaryByLoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPDelSecretaryByLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPDelSecretaryByLoginCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Updates a secretary picked by id. It carries the same fields as the add call minus the
        ''' password, so a password change needs SOAPChangeUserPWDById or SOAPChangeUserPWDByLogin.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPUpdateSecretaryById", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPUpdateSecretaryById(ByVal iUserId As Integer, ByVal sLogin As String, ByVal sCampusId As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String)
            ' Order: id, login, campus id, name, last name, email.
            Me.Invoke("SOAPUpdateSecretaryById", New Object() {iUserId, sLogin, sCampusId, sName, sLastName, sEmail})
        End Sub
        
        Public Overloads Sub SOAPUpdateSecretaryByIdAsync(ByVal iUserId As Integer, ByVal sLogin As String, ByVal sCampusId As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String)
            ' Forwards the six values with a Nothing user state.
            Me.SOAPUpdateSecretaryByIdAsync(iUserId, sLogin, sCampusId, sName, sLastName, sEmail, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async update-by-id; starts the request and returns at once.
        ''' </summary>
        Public Overloads Sub SOAPUpdateSecretaryByIdAsync(ByVal iUserId As Integer, ByVal sLogin As String, ByVal sCampusId As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal userState As Object)
            If (Me.SOAPUpdateSecretaryByIdOperationCompleted Is Nothing) Then
                Me.SOAPUpdateSecretaryByIdOperationCompleted = AddressOf Me.OnSOAPUpdateSecretaryByIdOperationCompleted
            End If
            Me.InvokeAsync("SOAPUpdateSecretaryById", New Object() {iUserId, sLogin, sCampusId, sName, sLastName, sEmail}, Me.SOAPUpdateSecretaryByIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SOAPUpdateSecretaryByIdCompleted when subscribed.
        ''' </summary>
        Private Sub OnSOAPUpdateSecretaryByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPUpdateSecretaryByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPUpdateSecretaryByIdCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Login-keyed update: sPrevLogin takes the id's slot and sLogin the new value, matching
        ''' the edit-by-login pattern.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPUpdateSecretaryByLogin", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPUpdateSecretaryByLogin(ByVal sPrevLogin As String, ByVal sLogin As String, ByVal sCampusId As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String)
            ' Six values beginning with previous login then new login.
            Me.Invoke("SOAPUpdateSecretaryByLogin", New Object() {sPrevLogin, sLogin, sCampusId, sName, sLastName, sEmail})
        End Sub
        
        Public Overloads Sub SOAPUpdateSecretaryByLoginAsync(ByVal sPrevLogin As String, ByVal sLogin As String, ByVal sCampusId As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String)
            ' Forwards with a Nothing user state.
            Me.SOAPUpdateSecretaryByLoginAsync(sPrevLogin, sLogin, sCampusId, sName, sLastName, sEmail, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async update-by-login with its own cached callback field.
        ''' </summary>
        Public Overloads Sub SOAPUpdateSecretaryByLoginAsync(ByVal sPrevLogin As String, ByVal sLogin As String, ByVal sCampusId As String, ByVal sName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal userState As Object)
            If (Me.SOAPUpdateSecretaryByLoginOperationCompleted Is Nothing) Then
                Me.SOAPUpdateSecretaryByLoginOperationCompleted = AddressOf Me.OnSOAPUpdateSecretaryByLoginOperationCompleted
            End If
            Me.InvokeAsync("SOAPUpdateSecretaryByLogin", New Object() {sPrevLogin, sLogin, sCampusId, sName, sLastName, sEmail}, Me.SOAPUpdateSecretaryByLoginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SOAPUpdateSecretaryByLoginCompleted when subscribed.
        ''' </summary>
        Private Sub OnSOAPUpdateSecretaryByLoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPUpdateSecretaryByLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPUpdateSecretaryByLoginCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sets a new password for the record with this id. The new password is sent as the plain
        ''' string passed in.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPChangeUserPWDById", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPChangeUserPWDById(ByVal iUserId As Integer, ByVal sNewPass As String)
            ' Two-element array: id first, new password second.
            Me.Invoke("SOAPChangeUserPWDById", New Object() {iUserId, sNewPass})
        End Sub
        
        Public Overloads Sub SOAPChangeUserPWDByIdAsync(ByVal iUserId As Integer, ByVal sNewPass As String)
            ' Forwards with a Nothing user state.
            Me.SOAPChangeUserPWDByIdAsync(iUserId, sNewPass, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async password change by id, using its own cached callback.
        ''' </summary>
        Public Overloads Sub SOAPChangeUserPWDByIdAsync(ByVal iUserId As Integer, ByVal sNewPass As String, ByVal userState As Object)
            If (Me.SOAPChangeUserPWDByIdOperationCompleted Is Nothing) Then
                Me.SOAPChangeUserPWDByIdOperationCompleted = AddressOf Me.OnSOAPChangeUserPWDByIdOperationCompleted
            End If
            Me.InvokeAsync("SOAPChangeUserPWDById", New Object() {iUserId, sNewPass}, Me.SOAPChangeUserPWDByIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SOAPChangeUserPWDByIdCompleted; success is signalled only by a null Error with
        ''' Cancelled false.
        ''' </summary>
        Private Sub OnSOAPChangeUserPWDByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.SOAPChangeUserPWDByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SOAPChangeUserPWDByIdCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Password change keyed by login instead of id; same two-value shape.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/SelfUsersMgmt/action/SELFSOAPServer.SOAPChangeUserPWDByLogin", RequestNamespace:="http://tempuri.org/SelfUsersMgmt/message/", ResponseNamespace:="http://tempuri.org/SelfUsersMgmt/message/")>  _
        Public Sub SOAPChangeUserPWDByLogin(ByVal sLogin As String, ByVal sNewPass As String)
            ' Login first, new password second, in the method's parameter order.
            Me.Invoke("SOAPChangeUserPWDByLogin", New Object() {sLogin, sNewPass})
        End Sub
        
        ''' <summary>
        ''' Async form without a user state: forwards login and new password with Nothing as
        ''' userState to the three-argument overload.
        ''' </summary>
        Public Overloads Sub SOAPChangeUserPWDByLoginAsync(ByVal sLogin As String, ByVal sNewPass As String)
            Me.SOAPChangeUserPWDByLoginAsync(sLogin, sNewPass, Nothing)
        End Sub
        
    End Class
    
End Namespace
