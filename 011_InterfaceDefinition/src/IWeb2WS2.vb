' Declares the WCF service contract that clients call. Each method marked OperationContract is
' exposed as a request-reply operation whose parameter names become the element names of the
' request message. Results come back either as a response object or, for the older task and event
' operations, as a plain Boolean. Many operations take a login and pwd pair, so those calls carry
' their own credentials. Any class implementing the interface must supply every operation declared
' here.
Imports System
Imports System.ServiceModel
Imports Chilkat
Imports InterfaceDefinition.ClassesWS
Imports InterfaceDefinition.ClassesEL
Imports InterfaceDefinition.ClassesFS


''' <summary>
''' WCF requires each operation name in a contract to be unique, so variants are declared under new
''' names such as UserLogin2, GetDashboard3 or AddCrashReport2 rather than as overloads. Renaming an
''' operation or a parameter changes the message shape and breaks clients built against the existing
''' contract.
''' </summary>
<ServiceContract> _
Public Interface IWeb2WS2


#Region "NMA"

    ''' <summary>
    ''' topx is typed as String here, not Integer like the topX of GetContactsList. The limit
    ''' therefore arrives as text, and any numeric conversion happens in the implementing class.
    ''' </summary>
    <OperationContract()> _
    Function NMAGetCrashlog(ByVal topx As String) As wsNMACrashLogResponse

    <OperationContract()> _
    Function NMAGetUsers() As wsNMAUsersResponse

    <OperationContract()> _
    Function NMAGetVersionCheck() As wsNMAVersionCheckResponse

    ''' <summary>
    ''' No version format is fixed by the contract; the three values are plain strings, so client
    ''' and service must agree on their form. ControlVersion below takes the same three values under
    ''' lower-case parameter names.
    ''' </summary>
    <OperationContract()> _
    Function NMASetVersionCheck(ByVal AppName As String, ByVal AppVersion As String, ByVal WebVersion As String) As wsResponse

#End Region

#Region "NPL"

    ''' <summary>
    ''' Every operation in this region starts with the login and pwd pair, so credentials travel
    ''' with each call.
    ''' </summary>
    <OperationContract()> _
    Function NPLGetAllUsers(ByVal login As String, ByVal pwd As String) As wsNPLUsersResponse

    <OperationContract()> _
    Function NPLGetLowUsers(ByVal login As String, ByVal pwd As String, ByVal IDHighUser As Integer) As wsNPLUsersResponse

    <OperationContract()> _
    Function NPLAddRelation(ByVal login As String, ByVal pwd As String, ByVal IDHighUser As Integer, ByVal IDLowUser As Integer) As wsResponse

    <OperationContract()> _
    Function NPLDeactivateRelation(ByVal login As String, ByVal pwd As String, ByVal IDRelation As Integer) As wsResponse

    ''' <summary>
    ''' TimeFrom, TimeTo and topx are all Strings. The contract fixes no date format or limit type,
    ''' so client and implementation must agree on how these are written.
    ''' </summary>
    <OperationContract()> _
    Function NPLGetRating(ByVal login As String, ByVal pwd As String, ByVal IDRelation As Integer, ByVal IDEvent As Integer, ByVal TimeFrom As String, ByVal TimeTo As String, ByVal topx As String) As wsNPLRatingResponse

    ''' <summary>
    ''' A new rating is tied to both a relation (IDRelation) and an event (IDEvent). NPLEditRating
    ''' and NPLDeleteRating address it only by IDRating.
    ''' </summary>
    <OperationContract()> _
    Function NPLAddRating(ByVal login As String, ByVal pwd As String, ByVal IDRelation As Integer, ByVal IDEvent As Integer, ByVal Value As Integer, ByVal Text As String) As wsResponse

    <OperationContract()> _
    Function NPLEditRating(ByVal login As String, ByVal pwd As String, ByVal IDRating As Integer, ByVal Value As Integer, ByVal Text As String) As wsResponse

    <OperationContract()> _
    Function NPLDeleteRating(ByVal login As String, ByVal pwd As String, ByVal IDRating As Integer) As wsResponse

    ''' <summary>
    ''' The event query operations below all return wsNPLEventsResponse and differ by the filters
    ''' they accept. The partner variants add IDPartner, and NPLGetMyTasks adds isRead as an
    ''' Integer, not a Boolean.
    ''' </summary>
    <OperationContract()> _
    Function NPLGetMyEvents(ByVal login As String, ByVal pwd As String, ByVal IDUser As Integer, ByVal DateStart As String, ByVal DateEnd As String) As wsNPLEventsResponse

    <OperationContract()> _
    Function NPLGetMyTasks(ByVal login As String, ByVal pwd As String, ByVal IDUser As Integer, ByVal isRead As Integer, ByVal DateStart As String, ByVal DateEnd As String) As wsNPLEventsResponse

    <OperationContract()> _
    Function NPLGetManagerEvents(ByVal login As String, ByVal pwd As String, ByVal IDUser As Integer, ByVal DateStart As String, ByVal DateEnd As String) As wsNPLEventsResponse

    <OperationContract()> _
    Function NPLGetMyPartnerEvents(ByVal login As String, ByVal pwd As String, ByVal IDUser As Integer, ByVal IDPartner As Integer, ByVal DateStart As String, ByVal DateEnd As String) As wsNPLEventsResponse

    <OperationContract()> _
    Function NPLGetManagerPartnerEvents(ByVal login As String, ByVal pwd As String, ByVal IDUser As Integer, ByVal IDPartner As Integer, ByVal DateStart As String, ByVal DateEnd As String) As wsNPLEventsResponse

    <OperationContract()> _
    Function NPLGetManagerAssignedEvents(ByVal login As String, ByVal pwd As String, ByVal IDUser As Integer, ByVal DateStart As String, ByVal DateEnd As String) As wsNPLEventsResponse

    ''' <summary>
    ''' Unlike NPLEditEvent, this operation takes IDUser and Showed. An edit is keyed by IDEvent and
    ''' cannot change those two values through this contract. The result type wsNPLAddEventResponse
    ''' also differs from the wsResponse that the edit returns.
    ''' </summary>
    <OperationContract()> _
    Function NPLAddEvent(ByVal login As String, ByVal pwd As String, ByVal IDUser As Integer, ByVal IDPartner As Integer, ByVal Name As String, ByVal Type As Integer, ByVal Showed As Integer, ByVal Date_start As String, ByVal Date_end As String, ByVal Place As String, ByVal Notification As String, ByVal Note As String, ByVal Phone As String) As wsNPLAddEventResponse

    <OperationContract()> _
    Function NPLEditEvent(ByVal login As String, ByVal pwd As String, ByVal IDEvent As Integer, ByVal IDPartner As Integer, ByVal Name As String, ByVal Type As Integer, ByVal Date_start As String, ByVal Date_end As String, ByVal Place As String, ByVal Notification As String, ByVal Note As String, ByVal Phone As String) As wsResponse

    ''' <summary>
    ''' NPLCancelEvent, NPLFinishEvent and NPLShowEvent take identical parameters, so the operation
    ''' name alone selects which change is applied to the event.
    ''' </summary>
    <OperationContract()> _
    Function NPLCancelEvent(ByVal login As String, ByVal pwd As String, ByVal IDEvent As Integer) As wsResponse

    <OperationContract()> _
    Function NPLFinishEvent(ByVal login As String, ByVal pwd As String, ByVal IDEvent As Integer) As wsResponse

    <OperationContract()> _
    Function NPLShowEvent(ByVal login As String, ByVal pwd As String, ByVal IDEvent As Integer) As wsResponse

    <OperationContract()> _
    Function NPLCommentEvent(ByVal login As String, ByVal pwd As String, ByVal IDEvent As Integer, ByVal Text As String) As wsResponse

    ''' <summary>
    ''' A task is created against an existing relation and event by their IDs. NPLReadTask and
    ''' NPLChangeTaskState then refer to it only by IDTask, and State is a bare Integer whose
    ''' allowed values the contract does not restrict.
    ''' </summary>
    <OperationContract()> _
    Function NPLAddTask(ByVal login As String, ByVal pwd As String, ByVal IDRelation As Integer, ByVal IDEvent As Integer, ByVal Note As String) As wsResponse

    <OperationContract()> _
    Function NPLReadTask(ByVal login As String, ByVal pwd As String, ByVal IDTask As Integer) As wsResponse

    <OperationContract()> _
    Function NPLChangeTaskState(ByVal login As String, ByVal pwd As String, ByVal IDTask As Integer, ByVal State As Integer) As wsResponse

#End Region

#Region "Ixleza ID"

    ''' <summary>
    ''' Apart from IxlezaIDLogin, every operation in this region takes a single String named test as
    ''' its only input. The contract gives that payload no structure, so its content is defined
    ''' entirely by the implementation.
    ''' </summary>
    <OperationContract()> _
    Function IxlezaIDLogin(ByVal login As String, ByVal pwd As String) As wsResponse

    <OperationContract()> _
    Function IxlezaIDRegister(ByVal test As String) As wsResponse

    <OperationContract()> _
    Function NPAddNewSupplier(ByVal test As String) As wsResponse

    <OperationContract()> _
    Function NPGetSuppliers(ByVal test As String) As wsNPGetSuppliersResponse

    <OperationContract()> _
    Function NPAddDemand(ByVal test As String) As wsResponse

    <OperationContract()> _
    Function NPGetDemandList(ByVal test As String) As wsNPGetDemandListResponse

#End Region

#Region "default"
    ''' <summary>
    ''' UserLogin and UserLogin2 take identical parameters and differ only in result type. They need
    ''' separate names because neither Visual Basic nor WCF can tell two methods apart by return
    ''' type alone.
    ''' </summary>
    <OperationContract()> _
    Function UserLogin(ByVal login As String, ByVal pwd As String) As wsUserLoginResponse

    <OperationContract()> _
    Function UserLogin2(ByVal login As String, ByVal pwd As String) As wsUserLoginResponse2

    <OperationContract()> _
    Function GetContactInfo(ByVal login As String, ByVal pwd As String, ByVal contactID As Integer) As wsContactInfoResponse

    <OperationContract()> _
    Function GetCountryList(ByVal login As String, ByVal pwd As String) As wsCountryListResponse

    <OperationContract()> _
    Function GetPartnerTypeList(ByVal login As String, ByVal pwd As String) As wsPartnerTypeListResponse

    <OperationContract()> _
    Function GetDeliveryList(ByVal login As String, ByVal pwd As String) As wsDeliveryListResponse

    ''' <summary>
    ''' The company and person registration paths share result types at each step. Step 1 identifies
    ''' a company by ic and a person by email, and each also takes a countryID.
    ''' </summary>
    <OperationContract()> _
    Function RegistrationAddCompanyStep1(ByVal login As String, ByVal pwd As String, ByVal ic As String, ByVal countryID As Integer) As wsRegistrationAddStep1Response

    <OperationContract()> _
    Function RegistrationAddPersonStep1(ByVal login As String, ByVal pwd As String, ByVal email As String, ByVal countryID As Integer) As wsRegistrationAddStep1Response

    ''' <summary>
    ''' The whole company form is sent as 27 separate parameters, so adding or removing a field
    ''' changes the operation's message and every client call. The email parameter is spelled
    ''' subsriberEmail here but subscriberEmail in RegistrationAddPersonStep2. Since parameter names
    ''' become message element names, each operation must be called with its own spelling.
    ''' </summary>
    <OperationContract()> _
    Function RegistrationAddCompanyStep2(ByVal login As String, ByVal pwd As String, ByVal subscriberName As String, ByVal subscriberStreet As String, ByVal subscriberCity As String, ByVal subscriberZip As String, ByVal subscriberCountryName As String, ByVal subscriberCountryID As Integer, ByVal subscriberIc As String, ByVal subscriberDic As String, ByVal subscriberIcDph As String, ByVal subscriberPhone As String, ByVal vatPayer As Boolean, ByVal diffAddress As Boolean, ByVal recipientName As String, ByVal recipientStreet As String, ByVal recipientCity As String, ByVal recipientZip As String, ByVal recipientCountryName As String, ByVal recipientCountryID As Integer, ByVal deliveryID As Integer, ByVal loginName As String, ByVal password As String, ByVal password2 As String, ByVal subsriberEmail As String, ByVal partnerType As String, ByVal comment As String) As wsRegistrationAddStep2Response

    ''' <summary>
    ''' The person form has 24 parameters. It adds surnames for the subscriber and the recipient,
    ''' and leaves out the company identifiers, vatPayer and partnerType found in the company form.
    ''' </summary>
    <OperationContract()> _
    Function RegistrationAddPersonStep2(ByVal login As String, ByVal pwd As String, ByVal subscriberName As String, ByVal subscriberSurname As String, ByVal subscriberStreet As String, ByVal subscriberCity As String, ByVal subscriberZip As String, ByVal subscriberCountryName As String, ByVal subscriberCountryID As Integer, ByVal subscriberPhone As String, ByVal diffAddress As Boolean, ByVal recipientName As String, ByVal recipientSurname As String, ByVal recipientStreet As String, ByVal recipientCity As String, ByVal recipientZip As String, ByVal recipientCountryName As String, ByVal recipientCountryID As Integer, ByVal deliveryID As Integer, ByVal loginName As String, ByVal password As String, ByVal password2 As String, ByVal subscriberEmail As String, ByVal comment As String) As wsRegistrationAddStep2Response

    ''' <summary>
    ''' Takes the same login and pwd as UserLogin, plus the device's serial_number and imei_number.
    ''' </summary>
    <OperationContract()> _
    Function UserLoginMobile(ByVal login As String, ByVal pwd As String, ByVal serial_number As String, ByVal imei_number As String) As wsUserLoginMobileResponse

    ''' <summary>
    ''' Takes no login or pwd. The reporting user is described only by the userID, userAccountID and
    ''' userName sent inside the report, and memories and stack are free-form strings.
    ''' </summary>
    <OperationContract()> _
    Function AddCrashReport(ByVal userID As Integer, _
                                      ByVal userAccountID As Integer, _
                                      ByVal userName As String, _
                                      ByVal errorType As Integer, _
                                      ByVal serialNumber As String, _
                                      ByVal imeiNumber As String, _
                                      ByVal systemVersion As String, _
                                      ByVal appVersion As String, _
                                      ByVal webVersion As String, _
                                      ByVal memories As String, _
                                      ByVal stack As String) As wsResponse

    ''' <summary>
    ''' Same as AddCrashReport except for one extra String, app, placed between systemVersion and
    ''' appVersion. Because it is a separate operation, clients still calling AddCrashReport keep
    ''' working unchanged.
    ''' </summary>
    <OperationContract()> _
    Function AddCrashReport2(ByVal userID As Integer, _
                                      ByVal userAccountID As Integer, _
                                      ByVal userName As String, _
                                      ByVal errorType As Integer, _
                                      ByVal serialNumber As String, _
                                      ByVal imeiNumber As String, _
                                      ByVal systemVersion As String, _
                                      ByVal app As String, _
                                      ByVal appVersion As String, _
                                      ByVal webVersion As String, _
                                      ByVal memories As String, _
                                      ByVal stack As String) As wsResponse

    ''' <summary>
    ''' Describes a device with hardware, device and display strings, plus the systemVersion,
    ''' appVersion and webVersion values that the crash reports also send.
    ''' </summary>
    <OperationContract()> _
    Function NewDevice(ByVal userID As Integer, _
                       ByVal serialNumber As String, _
                       ByVal imeiNumber As String, _
                       ByVal hardware As String, _
                       ByVal device As String, _
                       ByVal display As String, _
                       ByVal systemVersion As String, _
                       ByVal appVersion As String, _
                       ByVal webVersion As String) As wsResponse

    <OperationContract()> _
    Function GetUserInfo(ByVal login As String, ByVal pwd As String, ByVal UserID As Integer) As wsUserInfoResponse

    <OperationContract()> _
    Function AddMobileUser(ByVal login As String, ByVal pwd As String, ByVal UserID As Integer, ByVal UserName As String, ByVal Server As String, ByVal AppName As String, ByVal AppVersion As String, ByVal Email As String, ByVal Phone As String) As wsResponse

    <OperationContract()> _
     Function ControlVersion(ByVal appName As String, ByVal appVersion As String, ByVal webVersion As String) As wsResponse

    <OperationContract()> _
    Function SendFeedback(ByVal login As String, ByVal pwd As String, ByVal UserID As Integer, ByVal AppName As String, ByVal AppVersion As String, ByVal Category As Integer, ByVal Subject As String, ByVal Text As String) As wsResponse

    ''' <summary>
    ''' Lang is an Integer code in CheckNewArticles, GetArticle, NewArticle and EditArticle, while
    ''' App is a String in the operations that take it.
    ''' </summary>
    <OperationContract()> _
    Function CheckNewArticles(ByVal login As String, ByVal pwd As String, ByVal App As String, ByVal Lang As Integer) As wsCheckNewArticlesResponse

    <OperationContract()> _
    Function GetArticle(ByVal login As String, ByVal pwd As String, ByVal ArticleID As Integer, ByVal Lang As Integer) As wsGetArticleResponse

    <OperationContract()> _
    Function GetArticleImage(ByVal login As String, ByVal pwd As String, ByVal id As Integer) As wsGetArticleImageResponse

    <OperationContract()> _
    Function NewArticle(ByVal login As String, ByVal pwd As String, ByVal App As String, ByVal Lang As Integer, ByVal Category As Integer, ByVal Title As String, ByVal Text1 As String, ByVal Text2 As String, ByVal IDMainImage As Integer) As wsResponse

    ''' <summary>
    ''' EditArticle resends every field of NewArticle plus ArticleID and Version, so an edit carries
    ''' the whole article rather than only the changed fields.
    ''' </summary>
    <OperationContract()> _
    Function EditArticle(ByVal login As String, ByVal pwd As String, ByVal ArticleID As Integer, ByVal Version As Integer, ByVal App As String, ByVal Lang As Integer, ByVal Category As Integer, ByVal Title As String, ByVal Text1 As String, ByVal Text2 As String, ByVal IDMainImage As Integer) As wsResponse

    ''' <summary>
    ''' This is the only dashboard operation that takes UserRightsLevel and ShowOnlyBranch. The
    ''' numbered variants also leave out the branch-view parameters (TypeBranchView and the year,
    ''' month and day); those appear instead on GetDashboard2RefreshBranch and
    ''' GetDashboard2RefreshBranch2.
    ''' </summary>
    <OperationContract()> _
    Function GetDashboard(ByVal userID As Integer, _
                          ByVal UserRightsLevel As Integer, _
                          ByVal TurnoverType As Integer, _
                          ByVal SalesmanTurnoverType As Integer, _
                          ByVal ShowOnlyBranch As Boolean, _
                          ByVal BranchTurnoverType As Integer, _
                          ByVal TypeBranchView As Integer, _
                          ByVal BranchShowYear As Integer, _
                          ByVal BranchShowMonth As Integer, _
                          ByVal BranchShowDay As Integer) As wsDashboardResponse

    ''' <summary>
    ''' Parameters written without ByVal are still passed by value, since ByVal is the Visual Basic
    ''' default. GetDashboard3 returns wsDashboardResponse2, a different type from the
    ''' wsDashboard2Response of GetDashboard2, GetDashboard4 and GetDashboard5, despite the
    ''' near-identical name.
    ''' </summary>
    <OperationContract()> _
    Function GetDashboard3(ByVal userID As Integer, TurnoverType As Integer, SalesmanTurnoverType As Integer, BranchTurnoverType As Integer) As wsDashboardResponse2


    <OperationContract()> _
    Function GetDashboard2(ByVal userID As Integer, TurnoverType As Integer, SalesmanTurnoverType As Integer, BranchTurnoverType As Integer) As wsDashboard2Response

    ''' <summary>
    ''' GetDashboard2, GetDashboard4 and GetDashboard5 share the same parameters and result type, so
    ''' only the operation name decides which one runs. A client can switch between them without
    ''' changing its arguments.
    ''' </summary>
    <OperationContract()> _
    Function GetDashboard4(ByVal userID As Integer, TurnoverType As Integer, SalesmanTurnoverType As Integer, BranchTurnoverType As Integer) As wsDashboard2Response

    <OperationContract()> _
    Function GetDashboard5(ByVal userID As Integer, TurnoverType As Integer, SalesmanTurnoverType As Integer, BranchTurnoverType As Integer) As wsDashboard2Response

    <OperationContract()> _
    Function GetDashboard2RefreshBranch(ByVal userID As Integer, TurnoverType As Integer, SalesmanTurnoverType As Integer, _
                                        BranchTurnoverType As Integer, _
                                        TypeBranchView As Integer, BranchShowYear As Integer, BranchShowMonth As Integer, BranchShowDay As Integer) As wsDashboard2RefreshBranchResponse

    ''' <summary>
    ''' Its parameters and result type are identical to GetDashboard2RefreshBranch, so the two are
    ''' told apart only by operation name.
    ''' </summary>
    <OperationContract()> _
    Function GetDashboard2RefreshBranch2(ByVal userID As Integer, TurnoverType As Integer, SalesmanTurnoverType As Integer, _
                                        BranchTurnoverType As Integer, _
                                        TypeBranchView As Integer, BranchShowYear As Integer, BranchShowMonth As Integer, BranchShowDay As Integer) As wsDashboard2RefreshBranchResponse

    <OperationContract()> _
    Function GetCalendarData(ByVal userID As Integer) As wsCalendarDataResponse

    <OperationContract()> _
    Function GetPartnersList() As wsPartnersResponse

    ''' <summary>
    ''' The three project-task list operations share identical parameters, including RangeStart,
    ''' RangeEnd and SearchText, and the result type wsProjectTasksResponse. Only the operation name
    ''' decides which set of tasks is returned.
    ''' </summary>
    <OperationContract()> _
    Function GetTasksMyGroup(ByVal login As String, ByVal pwd As String, ByVal UserID As Integer, ByVal RangeStart As Integer, ByVal RangeEnd As Integer, ByVal SearchText As String) As wsProjectTasksResponse

    <OperationContract()> _
    Function GetTasksImWatching(ByVal login As String, ByVal pwd As String, ByVal UserID As Integer, ByVal RangeStart As Integer, ByVal RangeEnd As Integer, ByVal SearchText As String) As wsProjectTasksResponse

    <OperationContract()> _
    Function GetTasksImAttached(ByVal login As String, ByVal pwd As String, ByVal UserID As Integer, ByVal RangeStart As Integer, ByVal RangeEnd As Integer, ByVal SearchText As String) As wsProjectTasksResponse

    <OperationContract()> _
    Function GetProjectTaskDetail(ByVal login As String, ByVal pwd As String, ByVal TaskID As Integer) As wsProjectTaskDetailResponse

    <OperationContract()> _
    Function GetProjectTaskComments(ByVal login As String, ByVal pwd As String, ByVal TaskID As Integer) As wsProjectTaskCommentsResponse

    <OperationContract()> _
    Function GetProjectTaskAttachments(ByVal login As String, ByVal pwd As String, ByVal TaskID As Integer) As wsProjectTaskAttachmentsResponse

    ''' <summary>
    ''' GetTasks and GetTaskDetail take only IDs, with no login or pwd. The task and event write
    ''' operations below return a Boolean, so a failed call carries no status code back to the
    ''' client.
    ''' </summary>
    <OperationContract()> _
    Function GetTasks(ByVal userID As Integer) As wsTasksResponse

    <OperationContract()> _
    Function GetTaskDetail(ByVal taskID As Integer) As wsTaskDetail

    ''' <summary>
    ''' PlannedStartDate, PlannedFinishDate and EventDate are Strings whose format the contract does
    ''' not fix. The duration is split into separate Integer values.
    ''' </summary>
    <OperationContract()> _
    Function NewTask(ByVal userID As Integer, _
                                ByVal PartnerID As Integer, _
                                ByVal PartnerName As String, _
                                ByVal TaskGroup As String, _
                                ByVal TaskName As String, _
                                ByVal TaskDescription As String, _
                                ByVal PlannedStartDate As String, _
                                ByVal PlannedFinishDate As String, _
                                ByVal DurationDays As Integer, _
                                ByVal DurationHours As Integer, _
                                ByVal Priority As Integer, _
                                ByVal ViewInEvents As Boolean, _
                                ByVal EventDate As String) As Boolean

    ''' <summary>
    ''' The parameter order differs from NewTask: TaskName comes before TaskGroup, the partner
    ''' fields follow them, and Description comes after the dates. userChangedID is added, so
    ''' callers must follow this list rather than reuse NewTask's argument order.
    ''' </summary>
    <OperationContract()> _
    Function EditTask(ByVal userID As Integer, _
                                     ByVal taskID As Integer, _
                                     ByVal TaskName As String, _
                                     ByVal TaskGroup As String, _
                                     ByVal PartnerID As Integer, _
                                     ByVal PartnerName As String, _
                                     ByVal userChangedID As Integer, _
                                     ByVal PlannedStartDate As String, _
                                     ByVal PlannedFinishDate As String, _
                                     ByVal Description As String, _
                                     ByVal DurationDays As Integer, _
                                     ByVal DurationMonths As Integer, _
                                     ByVal Priority As Integer, _
                                     ByVal ViewInEvents As Boolean, _
                                     ByVal EventDate As String) As Boolean

    ''' <summary>
    ''' Unlike CancelTask, takes no userID. The finished state and its date are both supplied by the
    ''' caller as a Boolean and a String.
    ''' </summary>
    <OperationContract()> _
    Function FinishTask(ByVal taskID As Integer, _
                                    ByVal taskFinished As Boolean, _
                                    ByVal taskFinishedDate As String) As Boolean

    <OperationContract()> _
   Function CancelTask(ByVal userID As Integer, _
                                   ByVal taskID As Integer, _
                                   ByVal taskCancelledDate As String) As Boolean

    <OperationContract()> _
    Function GetEvents(ByVal userID As Integer) As wsEventsResponse

    ''' <summary>
    ''' The group and partner are sent as names, not IDs, and the dates are Strings.
    ''' </summary>
    <OperationContract()> _
    Function NewEvent(ByVal userID As Integer, _
                                 ByVal dateStart As String, _
                                 ByVal dateFinish As String, _
                                 ByVal eventName As String, _
                                 ByVal eventDesc As String, _
                                 ByVal groupName As String, _
                                 ByVal partnerName As String) As Boolean

    <OperationContract()> _
    Function GetEventDetail(ByVal eventID As Integer) As wsEventDetail

    ''' <summary>
    ''' dateStart and dateFinish come after groupName here, but directly after userID in NewEvent,
    ''' so arguments cannot be passed in the same order to both.
    ''' </summary>
    <OperationContract()> _
    Function EditEvent(ByVal userID As Integer, _
                                     ByVal eventID As Integer, _
                                     ByVal eventName As String, _
                                     ByVal eventDesc As String, _
                                     ByVal groupName As String, _
                                     ByVal dateStart As String, _
                                     ByVal dateFinish As String, _
                                     ByVal partnerName As String) As Boolean

    <OperationContract()> _
    Function DeleteEvent(ByVal userID As Integer, _
                                    ByVal eventID As Integer) As Boolean

    ''' <summary>
    ''' showDays is an Integer that GetEvents does not take; the result is wsEvents2Response rather
    ''' than wsEventsResponse.
    ''' </summary>
    <OperationContract()> _
Function GetEvents2(ByVal userID As Integer, ByVal showDays As Integer) As wsEvents2Response

#Region "Contacts"

    ''' <summary>
    ''' The contact list versions filter by nazevContains and icoContains and cap the result with an
    ''' Integer topX. GetContactsList2 adds userID, and GetContactsList3 keeps those same parameters
    ''' but returns wsContactsListResponse3.
    ''' </summary>
    <OperationContract()> _
    Function GetContactsList(ByVal login As String, ByVal pwd As String, ByVal nazevContains As String, ByVal icoContains As String, ByVal topX As Integer) As wsContactsListResponse

    <OperationContract()> _
    Function GetContactsList2(ByVal login As String, ByVal pwd As String, ByVal userID As Integer, ByVal nazevContains As String, ByVal icoContains As String, ByVal topX As Integer) As wsContactsListResponse

    <OperationContract()> _
    Function GetContactsList3(ByVal login As String, ByVal pwd As String, ByVal userID As Integer, ByVal nazevContains As String, ByVal icoContains As String, ByVal topX As Integer) As wsContactsListResponse3

    <OperationContract()> _
    Function GetMobileRights(ByVal userID As Integer) As wsMobileRightsResponse

    <OperationContract()> _
    Function GetCustomerFavoritList(ByVal userID As Integer) As wsCustomerFavoritListResponse

    ''' <summary>
    ''' removeExisting comes first. The partner is sent both by PartnerID and as text fields for
    ''' name, ICO and address.
    ''' </summary>
    <OperationContract()> _
    Function SetCustomerFavorit(ByVal removeExisting As Boolean, _
                                ByVal UserID As Integer, _
                                ByVal PartnerID As Integer, _
                                ByVal PartnerName As String, _
                                ByVal PartnerICO As String, _
                                ByVal PartnerAddress As String) As wsResponse

    <OperationContract()> _
    Function GetPartnerCardAccessRights(ByVal userID As Integer, ByVal userAccountID As Integer) As wsPartnerCardAccessRightsResponse

    <OperationContract()> _
    Function GetPriceLevels() As wsPriceLevelsResponse

    <OperationContract()> _
    Function EditPartnerBusinessInfo(ByVal partnerID As Integer, _
                                     ByVal priceLevel As Integer, _
                                     ByVal paymentType As Integer, _
                                     ByVal creditAfter As Double, _
                                     ByVal creditTotal As Double) As wsResponse

    <OperationContract()> _
    Function GetBusinessInfo(ByVal idPartner As Integer) As wsBusinessInfoResponse

    ''' <summary>
    ''' Here the coordinates travel as Strings, while MeetingAdd takes latitude and longitude as
    ''' Decimal values.
    ''' </summary>
    <OperationContract()> _
    Function EditContactGPS(ByVal ID As Integer, _
                                    ByVal GPSLatitude As String, _
                                    ByVal GPSLongitude As String) As wsResponse

    <OperationContract()> _
    Function GetContactInfo2(ByVal PartnerID As Integer) As wsContactInfo2Response

    <OperationContract()> _
    Function GetContactTypes() As wsContactTypesResponse


    ''' <summary>
    ''' A new contact is attached to a partner through IDPartner. EditPartnerContact and
    ''' DeletePartnerContact then address the contact by its own ID, and IsMain and the three Type
    ''' values are Integers, while SortIndex is a String.
    ''' </summary>
    <OperationContract()> _
    Function NewPartnerContact(ByVal IDPartner As Integer, _
                               ByVal ContactTypeID As Integer, _
                               ByVal ContactContent As String, _
                               ByVal Note As String, _
                               ByVal IsMain As Integer, _
                               ByVal SortIndex As String, _
                               ByVal TypeA As Integer, _
                               ByVal TypeO As Integer, _
                                ByVal TypeT As Integer) As wsResponse


    <OperationContract()> _
    Function EditPartnerContact(ByVal ID As Integer, _
                                         ByVal ContactTypeID As Integer, _
                                         ByVal ContactContent As String, _
                                        ByVal Note As String, _
                                        ByVal IsMain As Integer, _
                                        ByVal SortIndex As String, _
                                        ByVal TypeA As Integer, _
                                        ByVal TypeO As Integer, _
                                         ByVal TypeT As Integer) As wsResponse

    <OperationContract()> _
    Function DeletePartnerContact(ByVal ID As Integer) As wsResponse

    <OperationContract()> _
    Function GetCRM(ByVal IDPartner As Integer) As wsCRMResponse

    ''' <summary>
    ''' Apart from contactID, the meeting is described entirely by free text and a Decimal position,
    ''' and it returns its own wsMeetingAddResponse rather than wsResponse.
    ''' </summary>
    <OperationContract()> _
    Function MeetingAdd(ByVal login As String, ByVal pwd As String, ByVal contactID As Integer, ByVal text As String, ByVal latitude As Decimal, ByVal longitude As Decimal, ByVal locationAddress As String, ByVal title As String) As wsMeetingAddResponse

    <OperationContract()> _
    Function GetBonusSystem(ByVal login As String, ByVal pwd As String, ByVal IDPartner As Integer) As wsBonusSystemResponse

    <OperationContract()> _
    Function SetBonusSystemType(ByVal login As String, ByVal pwd As String, ByVal IDPartner As Integer, ByVal BonusType As Integer) As wsResponse

    ''' <summary>
    ''' GetBonusSystemProfiles is the only bonus operation that takes no IDPartner. Each of the
    ''' others addresses a single partner.
    ''' </summary>
    <OperationContract()> _
    Function GetBonusSystemProfiles(ByVal login As String, ByVal pwd As String) As wsBonusSystemProfilesResponse

    <OperationContract()> _
    Function SetBonusSystemProfile(ByVal login As String, ByVal pwd As String, ByVal IDPartner As Integer, ByVal IDBonusProfile As Integer) As wsResponse

    ''' <summary>
    ''' Points is an Integer and FirstDate a String whose format the contract does not fix.
    ''' </summary>
    <OperationContract()> _
    Function SetStartPoints(ByVal login As String, ByVal pwd As String, ByVal IDPartner As Integer, ByVal Points As Integer, ByVal FirstDate As String) As wsResponse

    <OperationContract()> _
    Function RemoveBonusPoints(ByVal login As String, ByVal pwd As String, ByVal IDPartner As Integer) As wsResponse

#End Region

#End Region

End Interface
