' Client proxy for a SOAP user-management service. The class extends SoapHttpClientProtocol, so
' each call it makes is sent as a SOAP message over HTTP to the address held in Url. The
' constructor reads that address from application settings and decides whether the process's
' default credentials are sent. A private flag records whether a caller has set the credential
' choice deliberately, and the shadowing Url and UseDefaultCredentials properties both read and
' write it. Default credentials that were switched on automatically for a local file address are
' switched off again when Url moves elsewhere, but a caller's explicit choice is left alone. The
' class also declares SendOrPostCallback fields and public completion events named after the
' service's operations. Option Strict Off allows late binding and implicit narrowing conversions
' throughout.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Self
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="SELFSOAPServerSoapBinding", [Namespace]:="http://tempuri.org/SelfUsersMgmt/wsdl/")>  _
    Partial Public Class SelfUsersMgmt
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each completion field is a SendOrPostCallback, a delegate taking a single Object state,
        ''' and stays Nothing until something assigns it; every operation name has its own field, so
        ''' a new operation needs a new field rather than reusing a neighbour's.
        ''' </summary>
        Private SOAPValidateUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPLogOutUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPIsUserLoggedOnOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPAddStudentOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' AddStudent, AddStudent2 and AddStudent3 each have a separate callback; the numeric
        ''' suffix marks a distinct field that shares no state with the unsuffixed one.
        ''' </summary>
        Private SOAPAddStudent2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPAddStudent3OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Fields come in ByLogin and ByUserId pairs; each member of a pair is an independent
        ''' field, so wiring one does not wire the other.
        ''' </summary>
        Private SOAPDelStudentByLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPDelStudentByUserIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPEditStudentByLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPEditStudentByLogin2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPEditStudentByLogin3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPEditStudentByUserIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPEditStudentByUserId2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPEditStudentByUserId3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetAllCampusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetCampusCoursesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetStudentCoursesExpByLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetStudentCoursesExpByUserIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetStudentCoursesDatesByLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetStudentCoursesDatesByUserIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetStudentCoursesByLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetStudentCoursesByUserIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetExtraInfoByLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetExtraInfoByUserIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPJoinUserToCoursesByIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPJoinUserToCoursesById2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPJoinUserToCourseByLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPJoinUserToCourseByLogin2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPUnJoinUserFromCoursesByIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPUnJoinUserFromCoursesByLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPAddMgmtTeachOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPAddMgmtTeach2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPDelMgmtTeachByIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPDelMgmtTeachByLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPEditMgmtTeachByIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPEditMgmtTeachById2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPEditMgmtTeachByLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPEditMgmtTeachByLogin2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPAddSecretaryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPDelSecretaryByIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPDelSecretaryByLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPUpdateSecretaryByIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPUpdateSecretaryByLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPChangeUserPWDByIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPChangeUserPWDByLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetAccessUserToCourseByIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetAccessUserToCourseByLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetNumberAccessToForumsByIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetNumberAccessToForumByLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetPostsAndForumsUserPerCourseByIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetPostsAndForumsUserPerCourseByLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetNumberAccessToChatByIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetNumberAccessToChatByLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetAllMakedExamsForUserPerCourseByIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetAllMakedExamsForUserPerCourseByLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGeAllNotMakedExamsForUserPerCourseByIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGeAllNotMakedExamsForUserPerCourseByLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetAllExamsForUserPerCourseByIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetAllExamsForUserPerCourseByLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPChangeCancelDateByUserIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPChangeCancelDateByLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPClosePeriodOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPClosePeriodByDatesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetPeriodOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetUsersConOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPAddUserGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPEditUserGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPDelUserGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetUserGroupsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetGroupMembersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPAddUsersToGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPRemoveUsersFromGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetUserGroupsInCourseOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetCampusUsersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetCampusUsers2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetUserByEmailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetUserByUserIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetUserByLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetGroupsByCampusIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPGetCoursesByGroupIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPAddSupervisorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPDelSupervisorByIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPDelSupervisorByLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPEditSupervisorByIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPEditSupervisorByLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPStatisticsDataStudentbyCourseOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPSetUserExemptOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPSetUserNoExemptOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPDropOutUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPCancelDropOutUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPIsStudentInCourseJoinedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SOAPIsStudentInUserGroupJoinedOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once a caller sets UseDefaultCredentials through this class, or when the
        ''' constructor finds a non-local Url; False only while default credentials were turned on
        ''' automatically for a local file address. Like every Boolean field it starts False, which
        ''' the Url setter relies on during construction.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Builds a proxy aimed at the configured address; callers who need another endpoint set
        ''' Url afterwards, which runs the shadowing setter below.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Goes through the shadowing Url setter, not straight to MyBase.Url; the flag is still
            ' False here, so if the base's prior address counts as local and the configured one
            ' does not, the setter turns base default credentials off.
            Me.Url = Global.General.My.MySettings.Default.General_Self_SelfUsersMgmt
            ' Example: a configured address that this check reports as local gives True, so
            ' default credentials go on and the flag ends False; any other address takes the Else
            ' branch.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must follow the previous line: the shadowing UseDefaultCredentials setter it
                ' calls sets the flag to True, and this resets it so a later Url change can still
                ' undo the automatic choice.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Non-local start: the flag is True from here on, so the Url setter never again
                ' changes credentials by itself.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base Url; code holding the object through a base-typed reference
        ''' reaches MyBase.Url directly and skips the credential check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set(ByVal value As String)
                ' All three must hold: the old address was local, the credential choice was
                ' automatic, and the new address is not local. Example: built with a local file
                ' path (credentials on, flag False), then Url set to an address reported
                ' non-local, the condition is True and default credentials go off; had a caller
                ' set UseDefaultCredentials first, the flag is True and nothing changes.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes MyBase directly so the flag stays False; going through
                    ' Me.UseDefaultCredentials would mark the choice as explicit.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The address changes only after the check, because the check reads the old value
                ' from MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so every assignment through this class also marks the choice
        ''' explicit; an assignment through a base-typed reference does not set the flag.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set(ByVal value As Boolean)
                MyBase.UseDefaultCredentials = value
                ' Any assignment counts as explicit, even one that repeats the current value, and
                ' it stops the Url setter from changing credentials later.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Completion events follow, each typed by its own delegate named after the operation, so a
        ''' handler must match that delegate's signature and cannot be shared across differently
        ''' typed events.
        ''' </summary>
        Public Event SOAPValidateUserCompleted As SOAPValidateUserCompletedEventHandler
        
        Public Event SOAPLogOutUserCompleted As SOAPLogOutUserCompletedEventHandler
        
        Public Event SOAPIsUserLoggedOnCompleted As SOAPIsUserLoggedOnCompletedEventHandler
        
        Public Event SOAPAddStudentCompleted As SOAPAddStudentCompletedEventHandler
        
        Public Event SOAPAddStudent2Completed As SOAPAddStudent2CompletedEventHandler
        
        Public Event SOAPAddStudent3Completed As SOAPAddStudent3CompletedEventHandler
        
        Public Event SOAPDelStudentByLoginCompleted As SOAPDelStudentByLoginCompletedEventHandler
        
        Public Event SOAPDelStudentByUserIdCompleted As SOAPDelStudentByUserIdCompletedEventHandler
        
        ''' <summary>
        ''' EditStudentByLogin, EditStudentByLogin2 and EditStudentByLogin3 are separate events;
        ''' subscribing to one delivers nothing from the others.
        ''' </summary>
        Public Event SOAPEditStudentByLoginCompleted As SOAPEditStudentByLoginCompletedEventHandler
        
        Public Event SOAPEditStudentByLogin2Completed As SOAPEditStudentByLogin2CompletedEventHandler
        
        Public Event SOAPEditStudentByLogin3Completed As SOAPEditStudentByLogin3CompletedEventHandler
        
        Public Event SOAPEditStudentByUserIdCompleted As SOAPEditStudentByUserIdCompletedEventHandler
        
        Public Event SOAPEditStudentByUserId2Completed As SOAPEditStudentByUserId2CompletedEventHandler
        
        Public Event SOAPEditStudentByUserId3Completed As SOAPEditStudentByUserId3CompletedEventHandler
        
        ''' <summary>
        ''' Campus-level events are declared like the rest, with their own handler types and no
        ''' shared subscription.
        ''' </summary>
        Public Event SOAPGetAllCampusCompleted As SOAPGetAllCampusCompletedEventHandler
        
        Public Event SOAPGetCampusCoursesCompleted As SOAPGetCampusCoursesCompletedEventHandler
        
        Public Event SOAPGetStudentCoursesExpByLoginCompleted As SOAPGetStudentCoursesExpByLoginCompletedEventHandler
        
        ''' <summary>
        ''' The ByUserId form is a separate event from the ByLogin form above, so a caller that
        ''' issues both kinds of request must subscribe to both.
        ''' </summary>
        Public Event SOAPGetStudentCoursesExpByUserIdCompleted As SOAPGetStudentCoursesExpByUserIdCompletedEventHandler
        
    End Class
    
End Namespace
