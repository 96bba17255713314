Option Strict Off
Option Explicit On

Namespace Self

    ''' <summary>
    ''' Handler signature for the completion of SOAPDelSupervisorByLogin: sender plus the plain
    ''' AsyncCompletedEventArgs. The handler therefore learns only Error, Cancelled and UserState,
    ''' and gets no return value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPDelSupervisorByLoginCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPEditSupervisorById; base args only, so success means Error is
    ''' Nothing and Cancelled is False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPEditSupervisorByIdCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPEditSupervisorByLogin, the login-keyed twin of the ById edit
    ''' above, likewise without a result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPEditSupervisorByLoginCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPStatisticsDataStudentbyCourse; its args class below exposes a
    ''' String Result that throws instead of returning when the call failed or was cancelled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPStatisticsDataStudentbyCourseCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPStatisticsDataStudentbyCourseCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPSetUserExempt; no result value, only the base completion state.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPSetUserExemptCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPSetUserNoExempt; base args only, so a handler checks Error before
    ''' assuming the change applied.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPSetUserNoExemptCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPDropOutUser; base args only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPDropOutUserCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPCancelDropOutUser; base args only, the same shape as the drop-out
    ''' handler above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPCancelDropOutUserCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPIsStudentInCourseJoined; its args class below gives an Integer
    ''' Result, which is 0 when the first returned element is Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPIsStudentInCourseJoinedCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPIsStudentInCourseJoinedCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPIsStudentInUserGroupJoined; its Integer Result is converted the
    ''' same way as the course variant above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPIsStudentInUserGroupJoinedCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPIsStudentInUserGroupJoinedCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPValidateUser, typed to its own SOAPValidateUserCompletedEventArgs
    ''' instead of the bare base args used by the result-less calls.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPValidateUserCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPValidateUserCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPLogOutUser; base args only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPLogOutUserCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPIsUserLoggedOn, receiving its own
    ''' SOAPIsUserLoggedOnCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPIsUserLoggedOnCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPIsUserLoggedOnCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPAddStudent, with its own args type rather than the base one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPAddStudentCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPAddStudentCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPAddStudent2; each numbered variant has its own delegate and args
    ''' type, so handlers are written per variant.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPAddStudent2CompletedEventHandler(ByVal sender As Object, ByVal e As SOAPAddStudent2CompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPAddStudent3, receiving SOAPAddStudent3CompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPAddStudent3CompletedEventHandler(ByVal sender As Object, ByVal e As SOAPAddStudent3CompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPDelStudentByLogin; base args only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPDelStudentByLoginCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPDelStudentByUserId, the id-keyed counterpart of the login delete;
    ''' base args only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPDelStudentByUserIdCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPEditStudentByLogin; base args only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPEditStudentByLoginCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPEditStudentByLogin2; the same base-args shape as the unnumbered
    ''' edit.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPEditStudentByLogin2CompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPEditStudentByLogin3; base args only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPEditStudentByLogin3CompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPEditStudentByUserId; base args only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPEditStudentByUserIdCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPEditStudentByUserId2; base args only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPEditStudentByUserId2CompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPEditStudentByUserId3; base args only, so none of the student
    ''' edits hands a value back to its handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPEditStudentByUserId3CompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetAllCampus, receiving SOAPGetAllCampusCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetAllCampusCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetAllCampusCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetCampusCourses, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetCampusCoursesCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetCampusCoursesCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetStudentCoursesExpByLogin, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetStudentCoursesExpByLoginCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetStudentCoursesExpByLoginCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetStudentCoursesExpByUserId; the id and login variants use
    ''' separate args types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetStudentCoursesExpByUserIdCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetStudentCoursesExpByUserIdCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetStudentCoursesDatesByLogin, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetStudentCoursesDatesByLoginCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetStudentCoursesDatesByLoginCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetStudentCoursesDatesByUserId, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetStudentCoursesDatesByUserIdCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetStudentCoursesDatesByUserIdCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetStudentCoursesByLogin, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetStudentCoursesByLoginCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetStudentCoursesByLoginCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetStudentCoursesByUserId, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetStudentCoursesByUserIdCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetStudentCoursesByUserIdCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetExtraInfoByLogin, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetExtraInfoByLoginCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetExtraInfoByLoginCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetExtraInfoByUserId, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetExtraInfoByUserIdCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetExtraInfoByUserIdCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPJoinUserToCoursesById; base args only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPJoinUserToCoursesByIdCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPJoinUserToCoursesById2; base args only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPJoinUserToCoursesById2CompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPJoinUserToCourseByLogin, named with singular Course unlike the
    ''' ById pair; references must match the name exactly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPJoinUserToCourseByLoginCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPJoinUserToCourseByLogin2; base args only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPJoinUserToCourseByLogin2CompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPUnJoinUserFromCoursesById; base args only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPUnJoinUserFromCoursesByIdCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPUnJoinUserFromCoursesByLogin; base args only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPUnJoinUserFromCoursesByLoginCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPAddMgmtTeach, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPAddMgmtTeachCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPAddMgmtTeachCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPAddMgmtTeach2, with a separate args type from the unnumbered add.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPAddMgmtTeach2CompletedEventHandler(ByVal sender As Object, ByVal e As SOAPAddMgmtTeach2CompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPDelMgmtTeachById; base args only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPDelMgmtTeachByIdCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPDelMgmtTeachByLogin; base args only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPDelMgmtTeachByLoginCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPEditMgmtTeachById; base args only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPEditMgmtTeachByIdCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPEditMgmtTeachById2; base args only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPEditMgmtTeachById2CompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPEditMgmtTeachByLogin; base args only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPEditMgmtTeachByLoginCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPEditMgmtTeachByLogin2; base args only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPEditMgmtTeachByLogin2CompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPAddSecretary; unlike AddStudent and AddMgmtTeach it takes the
    ''' base args, so no value comes back to the handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPAddSecretaryCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPDelSecretaryById; base args only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPDelSecretaryByIdCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPDelSecretaryByLogin; base args only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPDelSecretaryByLoginCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPUpdateSecretaryById; base args only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPUpdateSecretaryByIdCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPUpdateSecretaryByLogin; base args only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPUpdateSecretaryByLoginCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPChangeUserPWDById; base args only, so Error is the only failure
    ''' signal.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPChangeUserPWDByIdCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPChangeUserPWDByLogin; base args only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPChangeUserPWDByLoginCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetAccessUserToCourseById, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetAccessUserToCourseByIdCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetAccessUserToCourseByIdCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetAccessUserToCourseByLogin, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetAccessUserToCourseByLoginCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetAccessUserToCourseByLoginCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetNumberAccessToForumsById; note the plural Forums, which the
    ''' login variant below lacks.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetNumberAccessToForumsByIdCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetNumberAccessToForumsByIdCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetNumberAccessToForumByLogin, spelled with singular Forum as it
    ''' stands.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetNumberAccessToForumByLoginCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetNumberAccessToForumByLoginCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetPostsAndForumsUserPerCourseById, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetPostsAndForumsUserPerCourseByIdCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetPostsAndForumsUserPerCourseByIdCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetPostsAndForumsUserPerCourseByLogin, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetPostsAndForumsUserPerCourseByLoginCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetPostsAndForumsUserPerCourseByLoginCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetNumberAccessToChatById, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetNumberAccessToChatByIdCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetNumberAccessToChatByIdCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetNumberAccessToChatByLogin, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetNumberAccessToChatByLoginCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetNumberAccessToChatByLoginCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetAllMakedExamsForUserPerCourseById, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetAllMakedExamsForUserPerCourseByIdCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetAllMakedExamsForUserPerCourseByIdCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetAllMakedExamsForUserPerCourseByLogin, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetAllMakedExamsForUserPerCourseByLoginCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetAllMakedExamsForUserPerCourseByLoginCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGeAllNotMakedExamsForUserPerCourseById; the name is spelled as it
    ''' stands and must be matched exactly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGeAllNotMakedExamsForUserPerCourseByIdCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGeAllNotMakedExamsForUserPerCourseByIdCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGeAllNotMakedExamsForUserPerCourseByLogin, with the same spelling
    ''' as the ById variant.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGeAllNotMakedExamsForUserPerCourseByLoginCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGeAllNotMakedExamsForUserPerCourseByLoginCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetAllExamsForUserPerCourseById, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetAllExamsForUserPerCourseByIdCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetAllExamsForUserPerCourseByIdCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetAllExamsForUserPerCourseByLogin, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetAllExamsForUserPerCourseByLoginCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetAllExamsForUserPerCourseByLoginCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPChangeCancelDateByUserId; base args only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPChangeCancelDateByUserIdCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPChangeCancelDateByLogin; base args only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPChangeCancelDateByLoginCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPClosePeriod, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPClosePeriodCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPClosePeriodCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPClosePeriodByDates, whose args type differs from the plain
    ''' ClosePeriod one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPClosePeriodByDatesCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPClosePeriodByDatesCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetPeriod, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetPeriodCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetPeriodCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetUsersCon, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetUsersConCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetUsersConCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPAddUserGroup, which gets its own args type while the group edit
    ''' and delete below do not.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPAddUserGroupCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPAddUserGroupCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPEditUserGroup; base args only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPEditUserGroupCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPDelUserGroup; base args only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPDelUserGroupCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetUserGroups, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetUserGroupsCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetUserGroupsCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetGroupMembers, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetGroupMembersCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetGroupMembersCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPAddUsersToGroup; base args only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPAddUsersToGroupCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPRemoveUsersFromGroup; base args only, matching the add above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPRemoveUsersFromGroupCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetUserGroupsInCourse, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetUserGroupsInCourseCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetUserGroupsInCourseCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetCampusUsers, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetCampusUsersCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetCampusUsersCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetCampusUsers2, with an args type separate from the unnumbered
    ''' call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetCampusUsers2CompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetCampusUsers2CompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetUserByEmail, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetUserByEmailCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetUserByEmailCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetUserByUserId, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetUserByUserIdCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetUserByUserIdCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetUserByLogin, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetUserByLoginCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetUserByLoginCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetGroupsByCampusId, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetGroupsByCampusIdCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetGroupsByCampusIdCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPGetCoursesByGroupId; its args class below yields a String Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPGetCoursesByGroupIdCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPGetCoursesByGroupIdCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPAddSupervisor; its args class below yields an Integer Result,
    ''' unlike the supervisor delete and edit handlers, which get base args.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPAddSupervisorCompletedEventHandler(ByVal sender As Object, ByVal e As SOAPAddSupervisorCompletedEventArgs)

    ''' <summary>
    ''' Completion handler for SOAPDelSupervisorById; base args only, like its login counterpart at
    ''' the top.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SOAPDelSupervisorByIdCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Carries the outcome of SOAPStatisticsDataStudentbyCourse to its handler. The base holds
    ''' Error, Cancelled and UserState, and this class adds the raw results array with a typed
    ''' Result over its first element. DebuggerStepThrough makes the debugger step over its members,
    ''' and DesignerCategory("code") keeps it out of the visual designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SOAPStatisticsDataStudentbyCourseCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw values of the call; this class reads only index 0. The field holds the array
        ''' reference it was given, so it shares that array with whoever built it.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in this assembly can construct it; the base constructor records
        ''' exception, cancelled and userState before the array is kept.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Nothing is cached: every read repeats the error check and the conversion.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Throws instead of returning when the call failed or was cancelled. A set Error
                ' comes back wrapped in a TargetInvocationException, and Cancelled gives an
                ' InvalidOperationException, so handlers test Error and Cancelled before reading
                ' Result.
                Me.RaiseExceptionIfNecessary
                ' Converts the first element to String. A Nothing element gives Nothing, and a
                ' boxed number such as 42 gives "42". A Nothing or empty array throws on the
                ' index.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same shape as the statistics args but with an Integer Result, for
    ''' SOAPIsStudentInCourseJoined.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SOAPIsStudentInCourseJoinedCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Kept by reference and read only at index 0.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' The base records exception, cancelled and userState; the array is stored afterwards.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Recomputed on every read, like the String Result above.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                ' Failure or cancellation surfaces as an exception on read, never as a default
                ' value.
                Me.RaiseExceptionIfNecessary
                ' Conversion follows VB rules: a Nothing element becomes 0, a String "3" is parsed
                ' to 3, a Double 2.5 becomes 2 by banker's rounding, and a non-numeric string
                ' throws an InvalidCastException.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Integer-result args for SOAPIsStudentInUserGroupJoined, built and read exactly like the
    ''' course variant above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SOAPIsStudentInUserGroupJoinedCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw results, of which only index 0 is read.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Only code in this assembly can construct it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Each read re-runs the error check and the conversion.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                ' Throws if the call failed or was cancelled, so a 0 from Result never stands for
                ' an error.
                Me.RaiseExceptionIfNecessary
                ' A Nothing element gives 0, so 0 alone does not show whether the service sent a
                ' value.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' String-result args for SOAPGetCoursesByGroupId; a handler receives the whole answer as one
    ''' string in Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SOAPGetCoursesByGroupIdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw results; index 0 holds the value that Result converts.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Base state first, then the array reference is kept as given.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Recomputed on each read.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' The error check runs before the element is touched, so a failed call throws here
                ' even when results is Nothing.
                Me.RaiseExceptionIfNecessary
                ' A Nothing element yields Nothing, not an empty string, so callers test for
                ' Nothing before using string members.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Integer-result args for SOAPAddSupervisor, the only supervisor call here whose handler
    ''' receives a value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SOAPAddSupervisorCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw results, read only at index 0.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend constructor: the base records the completion state, then the array is stored.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Recomputed on every read.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                ' Throws when Error is set or Cancelled is True, before any conversion.
                Me.RaiseExceptionIfNecessary
                ' Converted by CType: a Nothing element gives 0, a boxed Integer 12 gives 12, and
                ' a non-numeric string throws an InvalidCastException.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class

End Namespace
