' Declares the completion events of a SOAP client proxy derived from SoapHttpClientProtocol, one
' public event per remote operation, so callers can learn when a call finishes by subscribing
' instead of blocking. A delegate type named after each event fixes that event's signature, and
' the handler receives whatever that delegate's arguments carry. Most operations come in pairs
' that identify the user either by id or by login, and several also have a numbered second variant
' with its own event. Option Strict Off allows late binding and implicit narrowing conversions
' anywhere in this file.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Self
    
    Partial Public Class SelfUsersMgmt
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' A handler is attached with AddHandler, or through a WithEvents field with Handles. While
        ''' it is attached, the proxy's event holds a reference to the subscriber, so a long-lived
        ''' proxy keeps that subscriber alive until RemoveHandler is called.
        ''' </summary>
        Public Event SOAPGetStudentCoursesDatesByLoginCompleted As SOAPGetStudentCoursesDatesByLoginCompletedEventHandler
        
        ''' <summary>
        ''' This event is separate from the login-keyed one above it. A handler attached to only one
        ''' event of a pair is not called when the other operation completes.
        ''' </summary>
        Public Event SOAPGetStudentCoursesDatesByUserIdCompleted As SOAPGetStudentCoursesDatesByUserIdCompletedEventHandler
        
        Public Event SOAPGetStudentCoursesByLoginCompleted As SOAPGetStudentCoursesByLoginCompletedEventHandler
        
        Public Event SOAPGetStudentCoursesByUserIdCompleted As SOAPGetStudentCoursesByUserIdCompletedEventHandler
        
        Public Event SOAPGetExtraInfoByLoginCompleted As SOAPGetExtraInfoByLoginCompletedEventHandler
        
        Public Event SOAPGetExtraInfoByUserIdCompleted As SOAPGetExtraInfoByUserIdCompletedEventHandler
        
        Public Event SOAPJoinUserToCoursesByIdCompleted As SOAPJoinUserToCoursesByIdCompletedEventHandler
        
        ''' <summary>
        ''' The numbered variants are independent events with their own delegate types. Code that
        ''' switches between an operation and its 2 variant must move its subscription as well.
        ''' </summary>
        Public Event SOAPJoinUserToCoursesById2Completed As SOAPJoinUserToCoursesById2CompletedEventHandler
        
        Public Event SOAPJoinUserToCourseByLoginCompleted As SOAPJoinUserToCourseByLoginCompletedEventHandler
        
        Public Event SOAPJoinUserToCourseByLogin2Completed As SOAPJoinUserToCourseByLogin2CompletedEventHandler
        
        Public Event SOAPUnJoinUserFromCoursesByIdCompleted As SOAPUnJoinUserFromCoursesByIdCompletedEventHandler
        
        Public Event SOAPUnJoinUserFromCoursesByLoginCompleted As SOAPUnJoinUserFromCoursesByLoginCompletedEventHandler
        
        ''' <summary>
        ''' In Visual Basic, raising an event that has no handlers attached does nothing. A caller
        ''' that never subscribes here gets no completion notification and no error.
        ''' </summary>
        Public Event SOAPAddMgmtTeachCompleted As SOAPAddMgmtTeachCompletedEventHandler
        
        Public Event SOAPAddMgmtTeach2Completed As SOAPAddMgmtTeach2CompletedEventHandler
        
        Public Event SOAPDelMgmtTeachByIdCompleted As SOAPDelMgmtTeachByIdCompletedEventHandler
        
        Public Event SOAPDelMgmtTeachByLoginCompleted As SOAPDelMgmtTeachByLoginCompletedEventHandler
        
        Public Event SOAPEditMgmtTeachByIdCompleted As SOAPEditMgmtTeachByIdCompletedEventHandler
        
        Public Event SOAPEditMgmtTeachById2Completed As SOAPEditMgmtTeachById2CompletedEventHandler
        
        Public Event SOAPEditMgmtTeachByLoginCompleted As SOAPEditMgmtTeachByLoginCompletedEventHandler
        
        Public Event SOAPEditMgmtTeachByLogin2Completed As SOAPEditMgmtTeachByLogin2CompletedEventHandler
        
        ''' <summary>
        ''' The secretary events keep the same id/login pairing for delete and update, but the add
        ''' event has a single form.
        ''' </summary>
        Public Event SOAPAddSecretaryCompleted As SOAPAddSecretaryCompletedEventHandler
        
        Public Event SOAPDelSecretaryByIdCompleted As SOAPDelSecretaryByIdCompletedEventHandler
        
        Public Event SOAPDelSecretaryByLoginCompleted As SOAPDelSecretaryByLoginCompletedEventHandler
        
        Public Event SOAPUpdateSecretaryByIdCompleted As SOAPUpdateSecretaryByIdCompletedEventHandler
        
        Public Event SOAPUpdateSecretaryByLoginCompleted As SOAPUpdateSecretaryByLoginCompletedEventHandler
        
        Public Event SOAPChangeUserPWDByIdCompleted As SOAPChangeUserPWDByIdCompletedEventHandler
        
        Public Event SOAPChangeUserPWDByLoginCompleted As SOAPChangeUserPWDByLoginCompletedEventHandler
        
        Public Event SOAPGetAccessUserToCourseByIdCompleted As SOAPGetAccessUserToCourseByIdCompletedEventHandler
        
        Public Event SOAPGetAccessUserToCourseByLoginCompleted As SOAPGetAccessUserToCourseByLoginCompletedEventHandler
        
        Public Event SOAPGetNumberAccessToForumsByIdCompleted As SOAPGetNumberAccessToForumsByIdCompletedEventHandler
        
        Public Event SOAPGetNumberAccessToForumByLoginCompleted As SOAPGetNumberAccessToForumByLoginCompletedEventHandler
        
        Public Event SOAPGetPostsAndForumsUserPerCourseByIdCompleted As SOAPGetPostsAndForumsUserPerCourseByIdCompletedEventHandler
        
        Public Event SOAPGetPostsAndForumsUserPerCourseByLoginCompleted As SOAPGetPostsAndForumsUserPerCourseByLoginCompletedEventHandler
        
        Public Event SOAPGetNumberAccessToChatByIdCompleted As SOAPGetNumberAccessToChatByIdCompletedEventHandler
        
        Public Event SOAPGetNumberAccessToChatByLoginCompleted As SOAPGetNumberAccessToChatByLoginCompletedEventHandler
        
        ''' <summary>
        ''' The exam events come in three id/login pairs: SOAPGetAllMakedExams,
        ''' SOAPGeAllNotMakedExams and SOAPGetAllExams. A handler must subscribe to the exact pair
        ''' it issued calls for.
        ''' </summary>
        Public Event SOAPGetAllMakedExamsForUserPerCourseByIdCompleted As SOAPGetAllMakedExamsForUserPerCourseByIdCompletedEventHandler
        
        Public Event SOAPGetAllMakedExamsForUserPerCourseByLoginCompleted As SOAPGetAllMakedExamsForUserPerCourseByLoginCompletedEventHandler
        
        Public Event SOAPGeAllNotMakedExamsForUserPerCourseByIdCompleted As SOAPGeAllNotMakedExamsForUserPerCourseByIdCompletedEventHandler
        
        Public Event SOAPGeAllNotMakedExamsForUserPerCourseByLoginCompleted As SOAPGeAllNotMakedExamsForUserPerCourseByLoginCompletedEventHandler
        
        Public Event SOAPGetAllExamsForUserPerCourseByIdCompleted As SOAPGetAllExamsForUserPerCourseByIdCompletedEventHandler
        
        Public Event SOAPGetAllExamsForUserPerCourseByLoginCompleted As SOAPGetAllExamsForUserPerCourseByLoginCompletedEventHandler
        
        Public Event SOAPChangeCancelDateByUserIdCompleted As SOAPChangeCancelDateByUserIdCompletedEventHandler
        
        Public Event SOAPChangeCancelDateByLoginCompleted As SOAPChangeCancelDateByLoginCompletedEventHandler
        
        ''' <summary>
        ''' The two period-closing events and the period query are declared without an id/login
        ''' counterpart.
        ''' </summary>
        Public Event SOAPClosePeriodCompleted As SOAPClosePeriodCompletedEventHandler
        
        Public Event SOAPClosePeriodByDatesCompleted As SOAPClosePeriodByDatesCompletedEventHandler
        
        Public Event SOAPGetPeriodCompleted As SOAPGetPeriodCompletedEventHandler
        
        Public Event SOAPGetUsersConCompleted As SOAPGetUsersConCompletedEventHandler
        
        ''' <summary>
        ''' The group events form one set, in which add, edit and delete each have a single event.
        ''' Membership changes arrive as separate add and remove events, so a handler that tracks
        ''' group membership must subscribe to both.
        ''' </summary>
        Public Event SOAPAddUserGroupCompleted As SOAPAddUserGroupCompletedEventHandler
        
        Public Event SOAPEditUserGroupCompleted As SOAPEditUserGroupCompletedEventHandler
        
        Public Event SOAPDelUserGroupCompleted As SOAPDelUserGroupCompletedEventHandler
        
        Public Event SOAPGetUserGroupsCompleted As SOAPGetUserGroupsCompletedEventHandler
        
        Public Event SOAPGetGroupMembersCompleted As SOAPGetGroupMembersCompletedEventHandler
        
        Public Event SOAPAddUsersToGroupCompleted As SOAPAddUsersToGroupCompletedEventHandler
        
        Public Event SOAPRemoveUsersFromGroupCompleted As SOAPRemoveUsersFromGroupCompletedEventHandler
        
        ''' <summary>
        ''' This is the last event of the class. A new remote operation on this proxy needs its own
        ''' event and a matching delegate type declared alongside these.
        ''' </summary>
        Public Event SOAPGetUserGroupsInCourseCompleted As SOAPGetUserGroupsInCourseCompletedEventHandler
        
    End Class
    
End Namespace
