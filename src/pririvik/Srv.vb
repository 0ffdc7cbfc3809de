Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace pririvik
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="SrvSoap", [Namespace]:="http://tempuri.org/")>  _
    Partial Public Class Srv
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each field holds a SendOrPostCallback, a delegate that takes one Object argument and
        ''' returns nothing. That is the shape SynchronizationContext.Post and
        ''' AsyncOperation.PostOperationCompleted accept. Each field is Nothing until something
        ''' assigns it. Names follow the operation name plus "OperationCompleted" and pair one to
        ''' one with the events below. For example, SetDocumentRandDScheduleOperationCompleted goes
        ''' with SetDocumentRandDScheduleCompleted, so rename both halves of a pair together.
        ''' </summary>
        Private SetDocumentRandDScheduleOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' These are Private instance fields of a Partial class. Code in any part of Srv can reach
        ''' them, each name must be unique across every part, and a repeated name does not compile.
        ''' Every Srv instance carries its own set, so callbacks held by one client are never shared
        ''' with another.
        ''' </summary>
        Private RemoveDocumentRandDScheduleOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SetFolderRandDScheduleOperationCompleted and SetDocumentRandDScheduleOperationCompleted
        ''' above are separate slots. A delegate stored in one is never invoked through the other,
        ''' and each must be assigned on its own before it can be called.
        ''' </summary>
        Private SetFolderRandDScheduleOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Each of these fields is one object reference. It costs 8 bytes per Srv instance in a
        ''' 64-bit process and 4 bytes in a 32-bit one, whether it is ever assigned or stays Nothing
        ''' for the client's whole life.
        ''' </summary>
        Private RemoveFolderRandDScheduleOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' A delegate stored here keeps its target object reachable for as long as this Srv is
        ''' reachable. If the target is this same Srv, the reference forms a cycle, and the garbage
        ''' collector still reclaims both once nothing outside points at the client.
        ''' </summary>
        Private MoveOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Calling Invoke on a SendOrPostCallback field that still holds Nothing throws
        ''' NullReferenceException. Writing GetFlowDefOperationCompleted?.Invoke(state) skips the
        ''' call instead when the field is empty.
        ''' </summary>
        Private GetFlowDefOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetDomainFlowsOperationCompleted and GetFolderFlowsOperationCompleted below differ only
        ''' in Domain versus Folder. Replacing one word with the other across the file would leave
        ''' two fields with one name, which does not compile.
        ''' </summary>
        Private GetDomainFlowsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetFolderFlowsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Reading or writing one reference field is a single atomic step in .NET, but testing a
        ''' field for Nothing and then assigning it takes two steps. Two threads doing that at once
        ''' can each see Nothing and each store a delegate, and the later store replaces the earlier
        ''' one.
        ''' </summary>
        Private DeleteDownloadHandlerOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' DeleteUploadHandlerOperationCompleted is independent of
        ''' DeleteDownloadHandlerOperationCompleted above. Assigning Nothing to one leaves whatever
        ''' delegate the other holds in place.
        ''' </summary>
        Private DeleteUploadHandlerOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Anything stored here must convert to SendOrPostCallback, whose shape is Sub(state As
        ''' Object). Visual Basic's relaxed delegate conversion also accepts AddressOf a Sub with no
        ''' parameters, and that Sub then runs without seeing the state object.
        ''' </summary>
        Private UploadFileChunkOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' UploadTiffAsPDFOperationCompleted and UploadTiffAsPDFWithHandlerOperationCompleted share
        ''' a stem but are two fields. Dropping the WithHandler suffix from the second would make it
        ''' collide with the first.
        ''' </summary>
        Private UploadTiffAsPDFOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadTiffAsPDFWithHandlerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadDocumentWithHandlerOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The numbered names keep variants of one operation apart. Each variant has its own
        ''' callback field here and its own event below, so a completion of
        ''' UploadDocumentWithHandler1 is not reported through UploadDocumentWithHandler's event.
        ''' </summary>
        Private UploadDocumentWithHandler1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadDocumentWithHandler2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadDocumentWithHandler3OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' UploadNewDocumentWidthHandlerOperationCompleted spells its stem with Width, and its
        ''' event below does too. A text search for WithHandler therefore finds neither this field
        ''' nor that event.
        ''' </summary>
        Private UploadNewDocumentWidthHandlerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadDocumentOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' UploadDocument through UploadDocument4 are five distinct fields with five distinct
        ''' events. A suffix cannot be dropped without two fields colliding on one name.
        ''' </summary>
        Private UploadDocument1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadDocument2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadDocument3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadDocument4OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' RegisterEmailOperationCompleted, RegisterEmail1OperationCompleted and
        ''' RegisterEmail2OperationCompleted are three fields. Assigning the unnumbered one leaves
        ''' both numbered slots at Nothing.
        ''' </summary>
        Private RegisterEmailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RegisterEmail1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private RegisterEmail2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Like every callback field in this list, ServerSideImportOperationCompleted is Private.
        ''' Code outside Srv, including a class derived from Srv, cannot read or assign it directly.
        ''' </summary>
        Private ServerSideImportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateDocumentUsingTemplateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' IsLockPossibleOperationCompleted, LockOperationCompleted and UnLockOperationCompleted
        ''' share no storage, so each holds its own delegate or Nothing.
        ''' </summary>
        Private IsLockPossibleOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LockOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Visual Basic ignores case, so UnLockOperationCompleted is the same identifier as
        ''' UnlockOperationCompleted, and a field spelled the second way in any part of Srv would
        ''' clash with it. A case-sensitive text search for Unlock still misses it.
        ''' </summary>
        Private UnLockOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The four recycle-bin fields starting here are unrelated storage.
        ''' EmptyRecycleBinOperationCompleted does not stand in for the PurgeRecycleBinItem,
        ''' RestoreRecycleBinItem or GetRecycleBinContent slots.
        ''' </summary>
        Private EmptyRecycleBinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PurgeRecycleBinItemOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RestoreRecycleBinItemOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetRecycleBinContentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetClassificationLogsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetISOLogsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetSoxLogsOperationCompleted writes Sox in mixed case, while
        ''' AddSOXCommentOperationCompleted further down writes SOX. The compiler treats both
        ''' spellings alike, but a case-sensitive search for one misses the other.
        ''' </summary>
        Private GetSoxLogsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDeleteLogOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetFolderCatalogOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetFolderStatisticsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Visual Basic ignores case in identifiers, so the lowercase first letter does not make
        ''' this name distinct. A field spelled GetApplicationParametersOperationCompleted in any
        ''' part of the class would clash with it.
        ''' </summary>
        Private getApplicationParametersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The domain fields from CreateDomainOperationCompleted through
        ''' DomainExistsOperationCompleted are nine independent slots. Nothing in their type groups
        ''' them, so code that assigns or clears them as a set must name each one.
        ''' </summary>
        Private CreateDomainOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteDomainOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetDomainsOperationCompleted and GetDomainOperationCompleted two lines down differ only
        ''' by the trailing s. Because case does not count, that one letter is all that keeps them
        ''' two separate names.
        ''' </summary>
        Private GetDomainsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMemberDomainsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDomainOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDomainOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ArchiveDomainOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UnarchiveDomainOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DomainExistsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' CreateFlowDef has four fields: the unnumbered one plus 1, 2 and 3. The suffix is part of
        ''' each identifier, not an index, so any list meant to cover every variant must name all
        ''' four.
        ''' </summary>
        Private CreateFlowDefOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateFlowDef1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateFlowDef2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateFlowDef3OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' AddFlowStepDef has a numbered twin, AddFlowStepDef1, while AddFlowTaskDef below has
        ''' none. A callback meant for the numbered variant goes only into the field with the
        ''' matching suffix.
        ''' </summary>
        Private AddFlowStepDefOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddFlowStepDef1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddFlowTaskDefOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPublishingRequirementsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetAllUsers, GetAllUsers1 and GetAllUsers2 are three slots. Storing a delegate in one
        ''' leaves the other two at Nothing.
        ''' </summary>
        Private GetAllUsersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAllUsers1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAllUsers2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCoWorkersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetUserViewLogOperationCompleted and GetUserViewLog1OperationCompleted are separate from
        ''' GetDocumentViewLogOperationCompleted further down, although all three stems end in
        ''' ViewLog.
        ''' </summary>
        Private GetUserViewLogOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUserViewLog1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetGroupMembershipsOfUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateUserProfileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ChangeUserStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ChangeUserTypeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetUserTaskRedirectionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RemoveUserTaskRedirectionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' ForgotPasswordOperationCompleted and ForgotPasswordByUserNameOperationCompleted are two
        ''' fields. Removing the ByUserName suffix from the second would make it clash with the
        ''' first.
        ''' </summary>
        Private ForgotPasswordOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ForgotPasswordByUserNameOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ChangePasswordUsingSecretTextOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ChangeUserPasswordOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateUserEmailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateUserPreferencesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' DeleteUserOperationCompleted and DeleteUser1OperationCompleted are distinct from each
        ''' other. Both are also distinct from DeleteUsergroupOperationCompleted, whose name simply
        ''' runs on past DeleteUser.
        ''' </summary>
        Private DeleteUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteUser1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUserGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetGlobalGroups, GetDomainGroups and GetLocalGroups each have their own field, and none
        ''' of them is the same slot as GetUserGroupOperationCompleted above.
        ''' </summary>
        Private GetGlobalGroupsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDomainGroupsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLocalGroupsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' CreateUserGroupOperationCompleted and CreateUserGroup1OperationCompleted are two slots.
        ''' Only the digit separates them.
        ''' </summary>
        Private CreateUserGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateUserGroup1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' DeleteUsergroupOperationCompleted writes Usergroup with a lowercase g, as do
        ''' AddUsergroupMember and RemoveUsergroupMember below. Visual Basic reads these as
        ''' UserGroup, so a field named DeleteUserGroupOperationCompleted would clash, yet a
        ''' case-sensitive search for UserGroup misses all three.
        ''' </summary>
        Private DeleteUsergroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' UpdateUserGroupNameOperationCompleted and UpdateUserGroupName1OperationCompleted are
        ''' separate fields. The second is not an overload of the first, since fields cannot be
        ''' overloaded.
        ''' </summary>
        Private UpdateUserGroupNameOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateUserGroupName1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUserGroupMembersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddUsergroupMemberOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RemoveUsergroupMemberOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetDomainMembersOperationCompleted is not the same field as
        ''' GetMemberDomainsOperationCompleted above, even though both names use the same words in
        ''' swapped order.
        ''' </summary>
        Private GetDomainMembersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDomainUsersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLocalUsersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetManagersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The fields from here to RemoveManagerFromDomainOperationCompleted come in Add and Remove
        ''' pairs for the user, user group and manager stems, six fields in all. Each is independent
        ''' of its partner.
        ''' </summary>
        Private AddUserAsDomainMemberOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RemoveUserFromDomainMembershipOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddUserGroupAsDomainMemberOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RemoveUserGroupFromDomainMembershipOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddManagerToDomainOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RemoveManagerFromDomainOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SearchOperationCompleted, GetNextSearchPageOperationCompleted and
        ''' GetPreviousSearchPageOperationCompleted are three slots. A delegate stored for Search is
        ''' not copied into either paging field.
        ''' </summary>
        Private SearchOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNextSearchPageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPreviousSearchPageOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The five schedule fields here, GetRandDScheduleInfo through DeleteRandDSchedule, are
        ''' separate from the folder and document RandD schedule fields elsewhere in this list.
        ''' </summary>
        Private GetRandDScheduleInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetRandDSchedulesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateRandDScheduleOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateRandDScheduleOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteRandDScheduleOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDocumentTypesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateDocumentTypeDefOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDocumentTypeDefOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetTagDefintionsOperationCompleted spells its stem Defintions, unlike the Definitions in
        ''' the property-set fields that follow. A search for TagDefinitions therefore finds neither
        ''' this field nor its event.
        ''' </summary>
        Private GetTagDefintionsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetPropertySetDefinitions, GetPropertySetDefinitions1 and GetPropertySetDefinition
        ''' differ only by a digit or a trailing s. They are three distinct identifiers, and any
        ''' rename has to keep them distinct.
        ''' </summary>
        Private GetPropertySetDefinitionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPropertySetDefinitions1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPropertySetFieldOptionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPropertySetDefinitionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' CreatePropertySetDefinition and UpdatePropertySetDefinition each come with a 1 variant,
        ''' which makes four fields across the two stems.
        ''' </summary>
        Private CreatePropertySetDefinitionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreatePropertySetDefinition1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdatePropertySetDefinitionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdatePropertySetDefinition1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeletePropertySetDefinitionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddPropertySetFieldOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The three SetPropertySetLookupFieldParametersFor fields differ only in their final
        ''' suffix. Because case is ignored, writing a suffix in different capitals still names the
        ''' same field; only different letters make a new one.
        ''' </summary>
        Private SetPropertySetLookupFieldParametersForMYSQLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetPropertySetLookupFieldParametersForSQLServerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetPropertySetLookupFieldParametersForORACLEOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' AddPropertySetFieldOption, DeletePropertySetFieldOption and DeletePropertySetField are
        ''' separate slots. The trailing Option is all that separates the last two.
        ''' </summary>
        Private AddPropertySetFieldOptionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeletePropertySetFieldOptionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeletePropertySetFieldOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' AddISOCommentOperationCompleted and AddSOXCommentOperationCompleted are separate fields,
        ''' and their events below are separate as well.
        ''' </summary>
        Private AddISOCommentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddSOXCommentOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SetExpirationDateOperationCompleted and RemoveExpirationDateOperationCompleted are
        ''' separate fields, and the cutoff-date pairs later follow the same pattern. Assigning a
        ''' Set field leaves its Remove partner at Nothing.
        ''' </summary>
        Private SetExpirationDateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RemoveExpirationDateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetClassificationLevelOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MaintenanceBeatOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ServerInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAddInInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetAddInInfoOperationCompleted and GetAddInPartOperationCompleted are two slots that
        ''' share the GetAddIn prefix.
        ''' </summary>
        Private GetAddInPartOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LogOutOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' CreateTicketforUserOperationCompleted writes "for" in lowercase. Visual Basic reads it
        ''' as CreateTicketForUser, so a field with that spelling in any part of Srv would clash
        ''' with this one.
        ''' </summary>
        Private CreateTicketforUserOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' AuthenticateUserViaWindows, AuthenticateUser and AuthenticateUser1 are three fields. The
        ''' ViaWindows suffix and the digit are each needed to keep the names apart.
        ''' </summary>
        Private AuthenticateUserViaWindowsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AuthenticateUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AuthenticateUser1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' RenewTicketOperationCompleted is independent of isValidTicketOperationCompleted and
        ''' CreateTicketforUserOperationCompleted. The three names share only the word Ticket.
        ''' </summary>
        Private RenewTicketOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Case is ignored here as well, so this name occupies the same identifier as
        ''' IsValidTicketOperationCompleted would.
        ''' </summary>
        Private isValidTicketOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UserExistsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' DocumentAccessAllowedOperationCompleted and FolderAccessAllowedOperationCompleted differ
        ''' only in Document versus Folder. The same pattern repeats through the rest of the list,
        ''' so swapping those words in one name lands on its counterpart.
        ''' </summary>
        Private DocumentAccessAllowedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FolderAccessAllowedOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' CreateFolderOperationCompleted and CreateFolder1OperationCompleted are two slots.
        ''' </summary>
        Private CreateFolderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateFolder1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' DeleteFolder, DeleteDocument and DeleteDocumentVersion below are three separate fields.
        ''' DeleteDocumentVersionOperationCompleted extends DeleteDocument's stem but shares no
        ''' storage with it.
        ''' </summary>
        Private DeleteFolderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteDocumentOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' UnpublishDocumentOperationCompleted and PublishDocumentOperationCompleted are
        ''' independent. Clearing one does not clear the other.
        ''' </summary>
        Private UnpublishDocumentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PublishDocumentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteDocumentVersionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetSubscribersOperationCompleted and the four add and remove subscriber fields after it
        ''' are independent. GetSubscriptionsOperationCompleted further down is yet another field.
        ''' </summary>
        Private GetSubscribersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddUserToFolderSubscribersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddUserToDocumentSubscribersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RemoveUserFromFolderSubscribersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RemoveUserFromDocumentSubscribersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' FolderExistsOperationCompleted and FolderExists1OperationCompleted are two fields, just
        ''' as DocumentExists and DocumentExists1 are later.
        ''' </summary>
        Private FolderExistsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FolderExists1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSubFoldersCountOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetParentFolderIDsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetFolderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDocumentOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetDocumentVersionsOperationCompleted and GetDocumentVersionOperationCompleted on the
        ''' next line differ only by the trailing s. With case ignored, that letter alone keeps them
        ''' distinct.
        ''' </summary>
        Private GetDocumentVersionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDocumentVersionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDocumentAbstractOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The four TextOnlyContent fields cover Get and Set for the Document and Version stems.
        ''' Each is its own slot, so filling one leaves the other three at Nothing.
        ''' </summary>
        Private GetDocumentTextOnlyContentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetVersionTextOnlyContentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetDocumentTextOnlyContentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetVersionTextOnlyContentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDocumentCommentsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' AssociateDocumentOperationCompleted and AssociatedDocumentsOperationCompleted differ by
        ''' one d and one s, and AssociateFolder and AssociatedFolders differ the same way. Check
        ''' the spelling carefully when assigning.
        ''' </summary>
        Private AssociationTypesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AssociateDocumentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AssociateFolderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RemoveAssociationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AssociatedDocumentsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AssociatedFoldersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' AssociatedFoldersAndDocumentsOperationCompleted is its own slot. It does not combine the
        ''' delegates held by AssociatedFolders and AssociatedDocuments.
        ''' </summary>
        Private AssociatedFoldersAndDocumentsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' getTasksOperationCompleted and GetTaskOperationCompleted differ only by the trailing
        ''' "s", since case does not count. Dropping the "s" would leave two fields with one name.
        ''' </summary>
        Private getTasksOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTaskOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CompleteTaskOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SetTaskApprovalStatusOperationCompleted and SetTaskCommentOperationCompleted are
        ''' independent slots.
        ''' </summary>
        Private SetTaskApprovalStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetTaskCommentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDueTaskDocumentsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddToFavoritesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RemoveFromFavoritesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' AddDocumentCommentOperationCompleted and DeleteDocumentCommentOperationCompleted are
        ''' separate from GetDocumentCommentsOperationCompleted above.
        ''' </summary>
        Private AddDocumentCommentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteDocumentCommentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDocumentViewLogOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetDocumentReadLogHistoryOperationCompleted is separate from
        ''' GetDocumentViewLogOperationCompleted just above it.
        ''' </summary>
        Private GetDocumentReadLogHistoryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDocumentKeywordsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPropertySetsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The six property-set row fields here come as Add, Update and Delete, each once plain and
        ''' once with ForUser. The ForUser suffix is all that separates each pair.
        ''' </summary>
        Private AddPropertySetRowOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdatePropertySetRowOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeletePropertySetRowOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddPropertySetRowForUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdatePropertySetRowForUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeletePropertySetRowForUserOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetOwnerOperationCompleted and SetOwnerOperationCompleted are two slots, and so are
        ''' GetFolderRules and SetFolderRules below.
        ''' </summary>
        Private GetOwnerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetOwnerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetFolderRulesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetFolderRulesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' UpdateFolderPropertiesOperationCompleted stands apart from the three
        ''' UpdateDocumentProperties fields that follow, which are the unnumbered one plus 1 and 2.
        ''' </summary>
        Private UpdateFolderPropertiesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDocumentPropertiesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDocumentProperties1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDocumentProperties2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' UpdateDocumentTypeOperationCompleted is not UpdateDocumentTypeDefOperationCompleted
        ''' above. The trailing Def is all that tells them apart.
        ''' </summary>
        Private UpdateDocumentTypeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SubmitDocumentToFlowOperationCompleted and SubmitDocumentToFlow1OperationCompleted are
        ''' separate slots.
        ''' </summary>
        Private SubmitDocumentToFlowOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SubmitDocumentToFlow1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The four cutoff-date fields pair Set and Remove for the Document and Folder stems. Each
        ''' of the four is independent.
        ''' </summary>
        Private SetDocumentCutoffDateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RemoveDocumentCutoffDateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetFolderCutoffDateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RemoveFolderCutoffDateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetDocumentCompletionStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetDocumentImportanceOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetFolderRandDScheduleOperationCompleted and GetDocumentRandDScheduleOperationCompleted
        ''' are separate from the GetRandDSchedules and GetRandDScheduleInfo fields earlier in the
        ''' list.
        ''' </summary>
        Private GetFolderRandDScheduleOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDocumentRandDScheduleOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetDocumentRetentionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDocumentKeywordsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetAccessListHistoryOperationCompleted extends GetAccessList's stem but is its own slot.
        ''' SetAccessList and ApplyInheritedAccessList follow as two more.
        ''' </summary>
        Private GetAccessListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAccessListHistoryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetAccessListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ApplyInheritedAccessListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DocumentExistsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DocumentExists1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetDocumentsOperationCompleted and GetDocuments1OperationCompleted further down sit
        ''' apart in this list, yet the digit is the only difference between their names.
        ''' </summary>
        Private GetDocumentsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSubscriptionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetFavoritesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMyDocumentsAndFoldersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetCheckedoutDocumentsOperationCompleted writes Checkedout with a lowercase o, which
        ''' Visual Basic treats the same as CheckedOut.
        ''' </summary>
        Private GetCheckedoutDocumentsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetRecentDocumentsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The stem here is GetDownloadQue, so a search for Queue finds neither this field nor its
        ''' event.
        ''' </summary>
        Private GetDownloadQueOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The eleven fields from here through GetFoldersAndDocumentsByPageOperationCompleted hold
        ''' listing variants whose names differ only by a digit or a ByPage suffix. Each one is its
        ''' own slot.
        ''' </summary>
        Private GetFoldersAndDocumentsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetFoldersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetFoldersAndDocuments1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetFoldersAndDocuments2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetFoldersAndDocumentsByPage2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetFolders1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetFolders2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDocuments1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetFoldersByPageOperationCompleted and GetDocumentsByPageOperationCompleted are separate
        ''' from the unpaged GetFolders and GetDocuments fields.
        ''' </summary>
        Private GetFoldersByPageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDocumentsByPageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetFoldersAndDocumentsByPageOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' CopyOperationCompleted and MoveOperationCompleted near the top of the list are unrelated
        ''' slots.
        ''' </summary>
        Private CopyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' DownloadZipOperationCompleted and DownloadZipWithHandlerOperationCompleted are two
        ''' fields. The WithHandler suffix keeps them apart, as it does for the upload fields.
        ''' </summary>
        Private DownloadZipOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownloadZipWithHandlerOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' DownloadDocumentOperationCompleted and DownloadDocumentVersionOperationCompleted are
        ''' separate slots.
        ''' </summary>
        Private DownloadDocumentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownloadDocumentVersionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetDownloadInfo and GetDownloadHandler each have a ByVersion variant, which makes four
        ''' fields here. Dropping a ByVersion suffix would collide with the plain name.
        ''' </summary>
        Private GetDownloadInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDownloadInfoByVersionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDownloadHandlerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDownloadHandlerByVersionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' DownloadFileChunkOperationCompleted is independent of UploadFileChunkOperationCompleted
        ''' near the top of the list.
        ''' </summary>
        Private DownloadFileChunkOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateDocumentShortcutOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateURLOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' CreateUploadHandlerOperationCompleted matches DeleteUploadHandlerOperationCompleted near
        ''' the top by name only. The two fields share no storage.
        ''' </summary>
        Private CreateUploadHandlerOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the only field in the list that is not a per-operation callback. It has no
        ''' matching event and holds False until assigned.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Each event has its own delegate type, so a handler receives the arguments that delegate
        ''' declares for that one operation. In Visual Basic, RaiseEvent with no handler attached
        ''' does nothing, so a completion nobody subscribed to is dropped without error.
        ''' </summary>
        Public Event SetDocumentRandDScheduleCompleted As SetDocumentRandDScheduleCompletedEventHandler
        
        ''' <summary>
        ''' Handlers attached to one event run in the order they were added. If one throws, the
        ''' handlers after it are skipped for that raise.
        ''' </summary>
        Public Event RemoveDocumentRandDScheduleCompleted As RemoveDocumentRandDScheduleCompletedEventHandler
        
        ''' <summary>
        ''' A public event keeps a reference to each subscriber's target object. A form that adds a
        ''' handler stays reachable as long as this Srv instance does, unless RemoveHandler detaches
        ''' it.
        ''' </summary>
        Public Event SetFolderRandDScheduleCompleted As SetFolderRandDScheduleCompletedEventHandler
        
        ''' <summary>
        ''' Handlers run on whichever thread raises the event. A handler that touches Windows Forms
        ''' controls must run on the UI thread. That holds when the raise is delivered through a
        ''' SendOrPostCallback posted to the UI thread's SynchronizationContext.
        ''' </summary>
        Public Event RemoveFolderRandDScheduleCompleted As RemoveFolderRandDScheduleCompletedEventHandler
        
        ''' <summary>
        ''' For this event Visual Basic declares a hidden private field MoveCompletedEvent that
        ''' holds the handler list, plus add_MoveCompleted and remove_MoveCompleted accessors. A
        ''' member with any of those names in any part of Srv fails to compile, and the same holds
        ''' for every event here.
        ''' </summary>
        Public Event MoveCompleted As MoveCompletedEventHandler
        
        ''' <summary>
        ''' Adding one handler twice makes it run twice on each raise, and RemoveHandler removes
        ''' only the last copy. For example, adding A, then A, then B gives the list A, A, B, and
        ''' one RemoveHandler of A leaves A, B.
        ''' </summary>
        Public Event GetFlowDefCompleted As GetFlowDefCompletedEventHandler
        
        ''' <summary>
        ''' RemoveHandler with a handler that was never added, or was already removed, leaves the
        ''' list unchanged and raises no error.
        ''' </summary>
        Public Event GetDomainFlowsCompleted As GetDomainFlowsCompletedEventHandler
        
        ''' <summary>
        ''' RaiseEvent is allowed only in the class that declares the event. Code in Srv can raise
        ''' GetFolderFlowsCompleted, but a class derived from Srv can only subscribe to it.
        ''' </summary>
        Public Event GetFolderFlowsCompleted As GetFolderFlowsCompletedEventHandler
        
        ''' <summary>
        ''' A caller can hold the client in a WithEvents variable and attach through a Handles
        ''' clause on DeleteDownloadHandlerCompleted. Assigning a new Srv to that variable moves
        ''' those handlers to the new instance, and assigning Nothing detaches them.
        ''' </summary>
        Public Event DeleteDownloadHandlerCompleted As DeleteDownloadHandlerCompletedEventHandler
        
        ''' <summary>
        ''' With relaxed delegate conversion, AddHandler DeleteUploadHandlerCompleted, AddressOf M
        ''' accepts an M that takes no parameters. M then runs on each raise but cannot see any of
        ''' the values the delegate passes.
        ''' </summary>
        Public Event DeleteUploadHandlerCompleted As DeleteUploadHandlerCompletedEventHandler
        
        ''' <summary>
        ''' The handler list is stored per Srv instance. Handlers added to one client are never
        ''' called for completions raised by another client.
        ''' </summary>
        Public Event UploadFileChunkCompleted As UploadFileChunkCompletedEventHandler
        
        ''' <summary>
        ''' UploadTiffAsPDFCompleted and UploadTiffAsPDFWithHandlerCompleted are separate events. A
        ''' handler attached to one is not attached to the other.
        ''' </summary>
        Public Event UploadTiffAsPDFCompleted As UploadTiffAsPDFCompletedEventHandler
        
        Public Event UploadTiffAsPDFWithHandlerCompleted As UploadTiffAsPDFWithHandlerCompletedEventHandler
        
        Public Event UploadDocumentWithHandlerCompleted As UploadDocumentWithHandlerCompletedEventHandler
        
        ''' <summary>
        ''' Subscribing to UploadDocumentWithHandlerCompleted does not cover the numbered variants.
        ''' UploadDocumentWithHandler1, 2 and 3 each report only through their own event.
        ''' </summary>
        Public Event UploadDocumentWithHandler1Completed As UploadDocumentWithHandler1CompletedEventHandler
        
        Public Event UploadDocumentWithHandler2Completed As UploadDocumentWithHandler2CompletedEventHandler
        
        Public Event UploadDocumentWithHandler3Completed As UploadDocumentWithHandler3CompletedEventHandler
        
        ''' <summary>
        ''' A Handles clause must name UploadNewDocumentWidthHandlerCompleted with the Width
        ''' spelling. A handler attached to UploadDocumentWithHandlerCompleted receives nothing
        ''' raised through this event.
        ''' </summary>
        Public Event UploadNewDocumentWidthHandlerCompleted As UploadNewDocumentWidthHandlerCompletedEventHandler
        
        ''' <summary>
        ''' This event is only for the unnumbered UploadDocument operation. Callers of
        ''' UploadDocument1 through UploadDocument4 must attach handlers to those events separately.
        ''' </summary>
        Public Event UploadDocumentCompleted As UploadDocumentCompletedEventHandler
        
        Public Event UploadDocument1Completed As UploadDocument1CompletedEventHandler
        
        Public Event UploadDocument2Completed As UploadDocument2CompletedEventHandler
        
        Public Event UploadDocument3Completed As UploadDocument3CompletedEventHandler
        
        ''' <summary>
        ''' Each numbered UploadDocument event has its own delegate type. One handler method can
        ''' serve several of them only if its parameters convert to each delegate's signature.
        ''' </summary>
        Public Event UploadDocument4Completed As UploadDocument4CompletedEventHandler
        
        Public Event RegisterEmailCompleted As RegisterEmailCompletedEventHandler
        
        ''' <summary>
        ''' RegisterEmail1Completed is separate from RegisterEmailCompleted and
        ''' RegisterEmail2Completed. Subscribing to one covers neither of the others.
        ''' </summary>
        Public Event RegisterEmail1Completed As RegisterEmail1CompletedEventHandler
        
        Public Event RegisterEmail2Completed As RegisterEmail2CompletedEventHandler
        
        Public Event ServerSideImportCompleted As ServerSideImportCompletedEventHandler
        
        Public Event CreateDocumentUsingTemplateCompleted As CreateDocumentUsingTemplateCompletedEventHandler
        
        ''' <summary>
        ''' IsLockPossibleCompleted, LockCompleted and UnLockCompleted are three events. Because
        ''' case is ignored, UnLockCompleted also answers to the spelling UnlockCompleted in Handles
        ''' and AddHandler.
        ''' </summary>
        Public Event IsLockPossibleCompleted As IsLockPossibleCompletedEventHandler
        
        Public Event LockCompleted As LockCompletedEventHandler
        
        Public Event UnLockCompleted As UnLockCompletedEventHandler
        
        ''' <summary>
        ''' EmptyRecycleBinCompleted is distinct from PurgeRecycleBinItemCompleted,
        ''' RestoreRecycleBinItemCompleted and GetRecycleBinContentCompleted. A handler attached
        ''' here is not attached to any of them.
        ''' </summary>
        Public Event EmptyRecycleBinCompleted As EmptyRecycleBinCompletedEventHandler
        
        Public Event PurgeRecycleBinItemCompleted As PurgeRecycleBinItemCompletedEventHandler
        
        Public Event RestoreRecycleBinItemCompleted As RestoreRecycleBinItemCompletedEventHandler
        
        Public Event GetRecycleBinContentCompleted As GetRecycleBinContentCompletedEventHandler
        
        Public Event GetClassificationLogsCompleted As GetClassificationLogsCompletedEventHandler
        
        Public Event GetISOLogsCompleted As GetISOLogsCompletedEventHandler
        
        ''' <summary>
        ''' GetSoxLogsCompleted and AddSOXCommentCompleted bind regardless of the capitals used in a
        ''' Handles clause, but a case-sensitive text search for either spelling misses the other.
        ''' </summary>
        Public Event GetSoxLogsCompleted As GetSoxLogsCompletedEventHandler
        
        Public Event GetDeleteLogCompleted As GetDeleteLogCompletedEventHandler
        
        Public Event GetFolderCatalogCompleted As GetFolderCatalogCompletedEventHandler
        
        Public Event GetFolderStatisticsCompleted As GetFolderStatisticsCompletedEventHandler
        
        ''' <summary>
        ''' The lowercase first letter does not distinguish this event from one spelled
        ''' GetApplicationParametersCompleted, because Visual Basic ignores case in names.
        ''' </summary>
        Public Event getApplicationParametersCompleted As getApplicationParametersCompletedEventHandler
        
        ''' <summary>
        ''' The nine domain events from CreateDomainCompleted to DomainExistsCompleted each need
        ''' their own AddHandler or Handles clause. Attaching to one attaches to no other.
        ''' </summary>
        Public Event CreateDomainCompleted As CreateDomainCompletedEventHandler
        
        Public Event DeleteDomainCompleted As DeleteDomainCompletedEventHandler
        
        ''' <summary>
        ''' GetDomainsCompleted and GetDomainCompleted differ only by the s. A Handles clause naming
        ''' the wrong one still compiles and simply listens to the other event.
        ''' </summary>
        Public Event GetDomainsCompleted As GetDomainsCompletedEventHandler
        
        Public Event GetMemberDomainsCompleted As GetMemberDomainsCompletedEventHandler
        
        Public Event GetDomainCompleted As GetDomainCompletedEventHandler
        
        Public Event UpdateDomainCompleted As UpdateDomainCompletedEventHandler
        
        Public Event ArchiveDomainCompleted As ArchiveDomainCompletedEventHandler
        
        Public Event UnarchiveDomainCompleted As UnarchiveDomainCompletedEventHandler
        
        Public Event DomainExistsCompleted As DomainExistsCompletedEventHandler
        
        ''' <summary>
        ''' CreateFlowDefCompleted and the three numbered CreateFlowDef events make four events in
        ''' all. Subscribing to the unnumbered one covers none of the numbered ones.
        ''' </summary>
        Public Event CreateFlowDefCompleted As CreateFlowDefCompletedEventHandler
        
        Public Event CreateFlowDef1Completed As CreateFlowDef1CompletedEventHandler
        
        Public Event CreateFlowDef2Completed As CreateFlowDef2CompletedEventHandler
        
        Public Event CreateFlowDef3Completed As CreateFlowDef3CompletedEventHandler
        
        ''' <summary>
        ''' AddFlowStepDefCompleted and AddFlowStepDef1Completed are separate events, and
        ''' AddFlowTaskDefCompleted is a third.
        ''' </summary>
        Public Event AddFlowStepDefCompleted As AddFlowStepDefCompletedEventHandler
        
        Public Event AddFlowStepDef1Completed As AddFlowStepDef1CompletedEventHandler
        
        Public Event AddFlowTaskDefCompleted As AddFlowTaskDefCompletedEventHandler
        
        Public Event GetPublishingRequirementsCompleted As GetPublishingRequirementsCompletedEventHandler
        
        ''' <summary>
        ''' GetAllUsersCompleted, GetAllUsers1Completed and GetAllUsers2Completed are three events.
        ''' Code that calls more than one of these variants must subscribe to each one.
        ''' </summary>
        Public Event GetAllUsersCompleted As GetAllUsersCompletedEventHandler
        
        Public Event GetAllUsers1Completed As GetAllUsers1CompletedEventHandler
        
        Public Event GetAllUsers2Completed As GetAllUsers2CompletedEventHandler
        
        Public Event GetCoWorkersCompleted As GetCoWorkersCompletedEventHandler
        
        ''' <summary>
        ''' GetUserViewLogCompleted and GetUserViewLog1Completed are two events. Neither shares
        ''' handlers with GetDocumentViewLogCompleted.
        ''' </summary>
        Public Event GetUserViewLogCompleted As GetUserViewLogCompletedEventHandler
        
        Public Event GetUserViewLog1Completed As GetUserViewLog1CompletedEventHandler
        
        Public Event GetUserCompleted As GetUserCompletedEventHandler
        
        Public Event GetGroupMembershipsOfUserCompleted As GetGroupMembershipsOfUserCompletedEventHandler
        
        Public Event CreateUserCompleted As CreateUserCompletedEventHandler
        
        Public Event UpdateUserProfileCompleted As UpdateUserProfileCompletedEventHandler
        
        ''' <summary>
        ''' ChangeUserStatusCompleted and ChangeUserTypeCompleted are independent events that share
        ''' the ChangeUser prefix.
        ''' </summary>
        Public Event ChangeUserStatusCompleted As ChangeUserStatusCompletedEventHandler
        
        Public Event ChangeUserTypeCompleted As ChangeUserTypeCompletedEventHandler
        
        Public Event SetUserTaskRedirectionCompleted As SetUserTaskRedirectionCompletedEventHandler
        
        Public Event RemoveUserTaskRedirectionCompleted As RemoveUserTaskRedirectionCompletedEventHandler
        
        ''' <summary>
        ''' ForgotPasswordCompleted and ForgotPasswordByUserNameCompleted are separate. A handler on
        ''' the first does not hear the second.
        ''' </summary>
        Public Event ForgotPasswordCompleted As ForgotPasswordCompletedEventHandler
        
        Public Event ForgotPasswordByUserNameCompleted As ForgotPasswordByUserNameCompletedEventHandler
        
        Public Event ChangePasswordUsingSecretTextCompleted As ChangePasswordUsingSecretTextCompletedEventHandler
        
        Public Event ChangeUserPasswordCompleted As ChangeUserPasswordCompletedEventHandler
        
        Public Event UpdateUserEmailCompleted As UpdateUserEmailCompletedEventHandler
        
        Public Event UpdateUserPreferencesCompleted As UpdateUserPreferencesCompletedEventHandler
        
        ''' <summary>
        ''' DeleteUserCompleted and DeleteUser1Completed are two events, and
        ''' DeleteUsergroupCompleted is a third despite the shared prefix.
        ''' </summary>
        Public Event DeleteUserCompleted As DeleteUserCompletedEventHandler
        
        Public Event DeleteUser1Completed As DeleteUser1CompletedEventHandler
        
        Public Event GetUserGroupCompleted As GetUserGroupCompletedEventHandler
        
        Public Event GetGlobalGroupsCompleted As GetGlobalGroupsCompletedEventHandler
        
        Public Event GetDomainGroupsCompleted As GetDomainGroupsCompletedEventHandler
        
        Public Event GetLocalGroupsCompleted As GetLocalGroupsCompletedEventHandler
        
        ''' <summary>
        ''' CreateUserGroupCompleted and CreateUserGroup1Completed are separate events.
        ''' </summary>
        Public Event CreateUserGroupCompleted As CreateUserGroupCompletedEventHandler
        
        Public Event CreateUserGroup1Completed As CreateUserGroup1CompletedEventHandler
        
        ''' <summary>
        ''' DeleteUsergroupCompleted uses a lowercase g, but AddHandler written with
        ''' DeleteUserGroupCompleted binds to this same event because case is ignored.
        ''' </summary>
        Public Event DeleteUsergroupCompleted As DeleteUsergroupCompletedEventHandler
        
        Public Event UpdateUserGroupNameCompleted As UpdateUserGroupNameCompletedEventHandler
        
        Public Event UpdateUserGroupName1Completed As UpdateUserGroupName1CompletedEventHandler
        
        Public Event GetUserGroupMembersCompleted As GetUserGroupMembersCompletedEventHandler
        
        Public Event AddUsergroupMemberCompleted As AddUsergroupMemberCompletedEventHandler
        
        Public Event RemoveUsergroupMemberCompleted As RemoveUsergroupMemberCompletedEventHandler
        
        ''' <summary>
        ''' GetDomainMembersCompleted is not GetMemberDomainsCompleted, even though the two names
        ''' use the same words. A Handles clause with the words swapped listens to the other event.
        ''' </summary>
        Public Event GetDomainMembersCompleted As GetDomainMembersCompletedEventHandler
        
        Public Event GetDomainUsersCompleted As GetDomainUsersCompletedEventHandler
        
        Public Event GetLocalUsersCompleted As GetLocalUsersCompletedEventHandler
        
        Public Event GetManagersCompleted As GetManagersCompletedEventHandler
        
        ''' <summary>
        ''' The six membership events from here to RemoveManagerFromDomainCompleted come in Add and
        ''' Remove pairs. A handler on an Add event does not hear its Remove partner.
        ''' </summary>
        Public Event AddUserAsDomainMemberCompleted As AddUserAsDomainMemberCompletedEventHandler
        
        Public Event RemoveUserFromDomainMembershipCompleted As RemoveUserFromDomainMembershipCompletedEventHandler
        
        Public Event AddUserGroupAsDomainMemberCompleted As AddUserGroupAsDomainMemberCompletedEventHandler
        
        Public Event RemoveUserGroupFromDomainMembershipCompleted As RemoveUserGroupFromDomainMembershipCompletedEventHandler
        
        Public Event AddManagerToDomainCompleted As AddManagerToDomainCompletedEventHandler
        
        Public Event RemoveManagerFromDomainCompleted As RemoveManagerFromDomainCompletedEventHandler
        
        ''' <summary>
        ''' SearchCompleted, GetNextSearchPageCompleted and GetPreviousSearchPageCompleted are three
        ''' events. Code that pages through results subscribes to each one it calls.
        ''' </summary>
        Public Event SearchCompleted As SearchCompletedEventHandler
        
        Public Event GetNextSearchPageCompleted As GetNextSearchPageCompletedEventHandler
        
        Public Event GetPreviousSearchPageCompleted As GetPreviousSearchPageCompletedEventHandler
        
        ''' <summary>
        ''' The five RandD schedule events from here to DeleteRandDScheduleCompleted are separate
        ''' from the folder and document RandD schedule events elsewhere in the list.
        ''' </summary>
        Public Event GetRandDScheduleInfoCompleted As GetRandDScheduleInfoCompletedEventHandler
        
        Public Event GetRandDSchedulesCompleted As GetRandDSchedulesCompletedEventHandler
        
        Public Event CreateRandDScheduleCompleted As CreateRandDScheduleCompletedEventHandler
        
        Public Event UpdateRandDScheduleCompleted As UpdateRandDScheduleCompletedEventHandler
        
        Public Event DeleteRandDScheduleCompleted As DeleteRandDScheduleCompletedEventHandler
        
        Public Event GetDocumentTypesCompleted As GetDocumentTypesCompletedEventHandler
        
        Public Event CreateDocumentTypeDefCompleted As CreateDocumentTypeDefCompletedEventHandler
        
        Public Event UpdateDocumentTypeDefCompleted As UpdateDocumentTypeDefCompletedEventHandler
        
        ''' <summary>
        ''' Handles and AddHandler must use the GetTagDefintionsCompleted spelling. A clause written
        ''' with Definitions names no event and fails to compile.
        ''' </summary>
        Public Event GetTagDefintionsCompleted As GetTagDefintionsCompletedEventHandler
        
        ''' <summary>
        ''' GetPropertySetDefinitionsCompleted, GetPropertySetDefinitions1Completed and
        ''' GetPropertySetDefinitionCompleted are three events that differ only by a digit or a
        ''' trailing s.
        ''' </summary>
        Public Event GetPropertySetDefinitionsCompleted As GetPropertySetDefinitionsCompletedEventHandler
        
        Public Event GetPropertySetDefinitions1Completed As GetPropertySetDefinitions1CompletedEventHandler
        
        Public Event GetPropertySetFieldOptionsCompleted As GetPropertySetFieldOptionsCompletedEventHandler
        
        Public Event GetPropertySetDefinitionCompleted As GetPropertySetDefinitionCompletedEventHandler
        
        Public Event CreatePropertySetDefinitionCompleted As CreatePropertySetDefinitionCompletedEventHandler
        
        Public Event CreatePropertySetDefinition1Completed As CreatePropertySetDefinition1CompletedEventHandler
        
        Public Event UpdatePropertySetDefinitionCompleted As UpdatePropertySetDefinitionCompletedEventHandler
        
        Public Event UpdatePropertySetDefinition1Completed As UpdatePropertySetDefinition1CompletedEventHandler
        
        Public Event DeletePropertySetDefinitionCompleted As DeletePropertySetDefinitionCompletedEventHandler
        
        Public Event AddPropertySetFieldCompleted As AddPropertySetFieldCompletedEventHandler
        
        ''' <summary>
        ''' The three SetPropertySetLookupFieldParametersFor events differ only in the final suffix.
        ''' Each needs its own subscription.
        ''' </summary>
        Public Event SetPropertySetLookupFieldParametersForMYSQLCompleted As SetPropertySetLookupFieldParametersForMYSQLCompletedEventHandler
        
        Public Event SetPropertySetLookupFieldParametersForSQLServerCompleted As SetPropertySetLookupFieldParametersForSQLServerCompletedEventHandler
        
        Public Event SetPropertySetLookupFieldParametersForORACLECompleted As SetPropertySetLookupFieldParametersForORACLECompletedEventHandler
        
        Public Event AddPropertySetFieldOptionCompleted As AddPropertySetFieldOptionCompletedEventHandler
        
        Public Event DeletePropertySetFieldOptionCompleted As DeletePropertySetFieldOptionCompletedEventHandler
        
        Public Event DeletePropertySetFieldCompleted As DeletePropertySetFieldCompletedEventHandler
        
        ''' <summary>
        ''' AddISOCommentCompleted and AddSOXCommentCompleted are separate events.
        ''' </summary>
        Public Event AddISOCommentCompleted As AddISOCommentCompletedEventHandler
        
        Public Event AddSOXCommentCompleted As AddSOXCommentCompletedEventHandler
        
        ''' <summary>
        ''' SetExpirationDateCompleted and RemoveExpirationDateCompleted are independent.
        ''' Subscribing to one leaves the other without that handler.
        ''' </summary>
        Public Event SetExpirationDateCompleted As SetExpirationDateCompletedEventHandler
        
        Public Event RemoveExpirationDateCompleted As RemoveExpirationDateCompletedEventHandler
        
        Public Event SetClassificationLevelCompleted As SetClassificationLevelCompletedEventHandler
        
        Public Event MaintenanceBeatCompleted As MaintenanceBeatCompletedEventHandler
        
        Public Event ServerInfoCompleted As ServerInfoCompletedEventHandler
        
        Public Event GetAddInInfoCompleted As GetAddInInfoCompletedEventHandler
        
        Public Event GetAddInPartCompleted As GetAddInPartCompletedEventHandler
        
        ''' <summary>
        ''' LogOutCompleted with a capital O is the same identifier as LogoutCompleted, so either
        ''' spelling binds here.
        ''' </summary>
        Public Event LogOutCompleted As LogOutCompletedEventHandler
        
        ''' <summary>
        ''' CreateTicketforUserCompleted can be named as CreateTicketForUserCompleted in a Handles
        ''' clause and still bind to this event.
        ''' </summary>
        Public Event CreateTicketforUserCompleted As CreateTicketforUserCompletedEventHandler
        
        ''' <summary>
        ''' AuthenticateUserViaWindowsCompleted, AuthenticateUserCompleted and
        ''' AuthenticateUser1Completed are three events. A handler on one hears nothing from the
        ''' other two.
        ''' </summary>
        Public Event AuthenticateUserViaWindowsCompleted As AuthenticateUserViaWindowsCompletedEventHandler
        
        Public Event AuthenticateUserCompleted As AuthenticateUserCompletedEventHandler
        
        Public Event AuthenticateUser1Completed As AuthenticateUser1CompletedEventHandler
        
        Public Event RenewTicketCompleted As RenewTicketCompletedEventHandler
        
        ''' <summary>
        ''' Case is ignored, so this event occupies the same name as IsValidTicketCompleted would.
        ''' </summary>
        Public Event isValidTicketCompleted As isValidTicketCompletedEventHandler
        
        Public Event UserExistsCompleted As UserExistsCompletedEventHandler
        
        Public Event DocumentAccessAllowedCompleted As DocumentAccessAllowedCompletedEventHandler
        
        Public Event FolderAccessAllowedCompleted As FolderAccessAllowedCompletedEventHandler
        
        ''' <summary>
        ''' CreateFolderCompleted and CreateFolder1Completed are separate events.
        ''' </summary>
        Public Event CreateFolderCompleted As CreateFolderCompletedEventHandler
        
        Public Event CreateFolder1Completed As CreateFolder1CompletedEventHandler
        
        Public Event DeleteFolderCompleted As DeleteFolderCompletedEventHandler
        
        ''' <summary>
        ''' DeleteDocumentCompleted and DeleteDocumentVersionCompleted are separate. A handler on
        ''' the shorter name does not receive the longer one's raises.
        ''' </summary>
        Public Event DeleteDocumentCompleted As DeleteDocumentCompletedEventHandler
        
        Public Event UnpublishDocumentCompleted As UnpublishDocumentCompletedEventHandler
        
        Public Event PublishDocumentCompleted As PublishDocumentCompletedEventHandler
        
        Public Event DeleteDocumentVersionCompleted As DeleteDocumentVersionCompletedEventHandler
        
        ''' <summary>
        ''' GetSubscribersCompleted and the four add and remove subscriber events after it are
        ''' independent of each other and of GetSubscriptionsCompleted.
        ''' </summary>
        Public Event GetSubscribersCompleted As GetSubscribersCompletedEventHandler
        
        Public Event AddUserToFolderSubscribersCompleted As AddUserToFolderSubscribersCompletedEventHandler
        
        Public Event AddUserToDocumentSubscribersCompleted As AddUserToDocumentSubscribersCompletedEventHandler
        
        Public Event RemoveUserFromFolderSubscribersCompleted As RemoveUserFromFolderSubscribersCompletedEventHandler
        
        Public Event RemoveUserFromDocumentSubscribersCompleted As RemoveUserFromDocumentSubscribersCompletedEventHandler
        
        ''' <summary>
        ''' FolderExistsCompleted and FolderExists1Completed are two events, just as
        ''' DocumentExistsCompleted and DocumentExists1Completed are later.
        ''' </summary>
        Public Event FolderExistsCompleted As FolderExistsCompletedEventHandler
        
        Public Event FolderExists1Completed As FolderExists1CompletedEventHandler
        
        Public Event GetSubFoldersCountCompleted As GetSubFoldersCountCompletedEventHandler
        
        Public Event GetParentFolderIDsCompleted As GetParentFolderIDsCompletedEventHandler
        
        Public Event GetFolderCompleted As GetFolderCompletedEventHandler
        
        Public Event GetDocumentCompleted As GetDocumentCompletedEventHandler
        
        ''' <summary>
        ''' GetDocumentVersionsCompleted and GetDocumentVersionCompleted differ only by the s. A
        ''' Handles clause naming the wrong one compiles and listens to the other.
        ''' </summary>
        Public Event GetDocumentVersionsCompleted As GetDocumentVersionsCompletedEventHandler
        
        Public Event GetDocumentVersionCompleted As GetDocumentVersionCompletedEventHandler
        
        Public Event GetDocumentAbstractCompleted As GetDocumentAbstractCompletedEventHandler
        
        ''' <summary>
        ''' The four TextOnlyContent events split Get and Set across the Document and Version stems,
        ''' and each one needs its own handler.
        ''' </summary>
        Public Event GetDocumentTextOnlyContentCompleted As GetDocumentTextOnlyContentCompletedEventHandler
        
        Public Event GetVersionTextOnlyContentCompleted As GetVersionTextOnlyContentCompletedEventHandler
        
        Public Event SetDocumentTextOnlyContentCompleted As SetDocumentTextOnlyContentCompletedEventHandler
        
        Public Event SetVersionTextOnlyContentCompleted As SetVersionTextOnlyContentCompletedEventHandler
        
        Public Event GetDocumentCommentsCompleted As GetDocumentCommentsCompletedEventHandler
        
        Public Event AssociationTypesCompleted As AssociationTypesCompletedEventHandler
        
        ''' <summary>
        ''' AssociateDocumentCompleted and AssociatedDocumentsCompleted differ by a d and an s. Both
        ''' compile in a Handles clause, so a misspelling attaches to the wrong event without
        ''' warning.
        ''' </summary>
        Public Event AssociateDocumentCompleted As AssociateDocumentCompletedEventHandler
        
        Public Event AssociateFolderCompleted As AssociateFolderCompletedEventHandler
        
        Public Event RemoveAssociationCompleted As RemoveAssociationCompletedEventHandler
        
        Public Event AssociatedDocumentsCompleted As AssociatedDocumentsCompletedEventHandler
        
        Public Event AssociatedFoldersCompleted As AssociatedFoldersCompletedEventHandler
        
        ''' <summary>
        ''' AssociatedFoldersAndDocumentsCompleted is separate from AssociatedFoldersCompleted and
        ''' AssociatedDocumentsCompleted. Attaching to the combined name does not attach to either
        ''' of the others.
        ''' </summary>
        Public Event AssociatedFoldersAndDocumentsCompleted As AssociatedFoldersAndDocumentsCompletedEventHandler
        
        ''' <summary>
        ''' getTasksCompleted and GetTaskCompleted are separate events for separate operations. A
        ''' handler on one never sees completions of the other.
        ''' </summary>
        Public Event getTasksCompleted As getTasksCompletedEventHandler
        
        Public Event GetTaskCompleted As GetTaskCompletedEventHandler
        
        Public Event CompleteTaskCompleted As CompleteTaskCompletedEventHandler
        
        ''' <summary>
        ''' SetTaskApprovalStatusCompleted and SetTaskCommentCompleted are independent events.
        ''' </summary>
        Public Event SetTaskApprovalStatusCompleted As SetTaskApprovalStatusCompletedEventHandler
        
        Public Event SetTaskCommentCompleted As SetTaskCommentCompletedEventHandler
        
        Public Event GetDueTaskDocumentsCompleted As GetDueTaskDocumentsCompletedEventHandler
        
        Public Event AddToFavoritesCompleted As AddToFavoritesCompletedEventHandler
        
        Public Event RemoveFromFavoritesCompleted As RemoveFromFavoritesCompletedEventHandler
        
        ''' <summary>
        ''' AddDocumentCommentCompleted and DeleteDocumentCommentCompleted are separate from
        ''' GetDocumentCommentsCompleted.
        ''' </summary>
        Public Event AddDocumentCommentCompleted As AddDocumentCommentCompletedEventHandler
        
        Public Event DeleteDocumentCommentCompleted As DeleteDocumentCommentCompletedEventHandler
        
        Public Event GetDocumentViewLogCompleted As GetDocumentViewLogCompletedEventHandler
        
        Public Event GetDocumentReadLogHistoryCompleted As GetDocumentReadLogHistoryCompletedEventHandler
        
        Public Event GetDocumentKeywordsCompleted As GetDocumentKeywordsCompletedEventHandler
        
        Public Event GetPropertySetsCompleted As GetPropertySetsCompletedEventHandler
        
        ''' <summary>
        ''' The six property-set row events here pair each of Add, Update and Delete with a ForUser
        ''' variant. A handler on a plain event does not hear its ForUser twin.
        ''' </summary>
        Public Event AddPropertySetRowCompleted As AddPropertySetRowCompletedEventHandler
        
        Public Event UpdatePropertySetRowCompleted As UpdatePropertySetRowCompletedEventHandler
        
        Public Event DeletePropertySetRowCompleted As DeletePropertySetRowCompletedEventHandler
        
        Public Event AddPropertySetRowForUserCompleted As AddPropertySetRowForUserCompletedEventHandler
        
        Public Event UpdatePropertySetRowForUserCompleted As UpdatePropertySetRowForUserCompletedEventHandler
        
        Public Event DeletePropertySetRowForUserCompleted As DeletePropertySetRowForUserCompletedEventHandler
        
        Public Event GetOwnerCompleted As GetOwnerCompletedEventHandler
        
        Public Event SetOwnerCompleted As SetOwnerCompletedEventHandler
        
        Public Event GetFolderRulesCompleted As GetFolderRulesCompletedEventHandler
        
        Public Event SetFolderRulesCompleted As SetFolderRulesCompletedEventHandler
        
        Public Event UpdateFolderPropertiesCompleted As UpdateFolderPropertiesCompletedEventHandler
        
        ''' <summary>
        ''' UpdateDocumentPropertiesCompleted, UpdateDocumentProperties1Completed and
        ''' UpdateDocumentProperties2Completed are three events. UpdateFolderPropertiesCompleted,
        ''' just above, is a fourth.
        ''' </summary>
        Public Event UpdateDocumentPropertiesCompleted As UpdateDocumentPropertiesCompletedEventHandler
        
        Public Event UpdateDocumentProperties1Completed As UpdateDocumentProperties1CompletedEventHandler
        
        Public Event UpdateDocumentProperties2Completed As UpdateDocumentProperties2CompletedEventHandler
        
        Public Event UpdateDocumentTypeCompleted As UpdateDocumentTypeCompletedEventHandler
        
        ''' <summary>
        ''' SubmitDocumentToFlowCompleted and SubmitDocumentToFlow1Completed are separate events.
        ''' </summary>
        Public Event SubmitDocumentToFlowCompleted As SubmitDocumentToFlowCompletedEventHandler
        
        Public Event SubmitDocumentToFlow1Completed As SubmitDocumentToFlow1CompletedEventHandler
        
        ''' <summary>
        ''' The four cutoff-date events pair Set and Remove for the Document and Folder stems. Each
        ''' needs its own subscription.
        ''' </summary>
        Public Event SetDocumentCutoffDateCompleted As SetDocumentCutoffDateCompletedEventHandler
        
        Public Event RemoveDocumentCutoffDateCompleted As RemoveDocumentCutoffDateCompletedEventHandler
        
        Public Event SetFolderCutoffDateCompleted As SetFolderCutoffDateCompletedEventHandler
        
        Public Event RemoveFolderCutoffDateCompleted As RemoveFolderCutoffDateCompletedEventHandler
        
        Public Event SetDocumentCompletionStatusCompleted As SetDocumentCompletionStatusCompletedEventHandler
        
        Public Event SetDocumentImportanceCompleted As SetDocumentImportanceCompletedEventHandler
        
        ''' <summary>
        ''' GetFolderRandDScheduleCompleted and GetDocumentRandDScheduleCompleted are distinct from
        ''' GetRandDSchedulesCompleted and GetRandDScheduleInfoCompleted.
        ''' </summary>
        Public Event GetFolderRandDScheduleCompleted As GetFolderRandDScheduleCompletedEventHandler
        
        Public Event GetDocumentRandDScheduleCompleted As GetDocumentRandDScheduleCompletedEventHandler
        
        Public Event SetDocumentRetentionCompleted As SetDocumentRetentionCompletedEventHandler
        
        Public Event UpdateDocumentKeywordsCompleted As UpdateDocumentKeywordsCompletedEventHandler
        
        ''' <summary>
        ''' GetAccessListCompleted and GetAccessListHistoryCompleted are separate events. A handler
        ''' on the shorter name does not hear the History variant.
        ''' </summary>
        Public Event GetAccessListCompleted As GetAccessListCompletedEventHandler
        
        Public Event GetAccessListHistoryCompleted As GetAccessListHistoryCompletedEventHandler
        
        Public Event SetAccessListCompleted As SetAccessListCompletedEventHandler
        
        Public Event ApplyInheritedAccessListCompleted As ApplyInheritedAccessListCompletedEventHandler
        
        ''' <summary>
        ''' DocumentExistsCompleted and DocumentExists1Completed are separate events.
        ''' </summary>
        Public Event DocumentExistsCompleted As DocumentExistsCompletedEventHandler
        
        Public Event DocumentExists1Completed As DocumentExists1CompletedEventHandler
        
        Public Event GetDocumentsCompleted As GetDocumentsCompletedEventHandler
        
        Public Event GetSubscriptionsCompleted As GetSubscriptionsCompletedEventHandler
        
        Public Event GetFavoritesCompleted As GetFavoritesCompletedEventHandler
        
        Public Event GetMyDocumentsAndFoldersCompleted As GetMyDocumentsAndFoldersCompletedEventHandler
        
        ''' <summary>
        ''' GetCheckedoutDocumentsCompleted also binds when written as
        ''' GetCheckedOutDocumentsCompleted, since case is ignored.
        ''' </summary>
        Public Event GetCheckedoutDocumentsCompleted As GetCheckedoutDocumentsCompletedEventHandler
        
        Public Event GetRecentDocumentsCompleted As GetRecentDocumentsCompletedEventHandler
        
        ''' <summary>
        ''' GetDownloadQueCompleted must be written with the Que stem. GetDownloadQueueCompleted
        ''' names no event and does not compile.
        ''' </summary>
        Public Event GetDownloadQueCompleted As GetDownloadQueCompletedEventHandler
        
        Public Event GetFoldersAndDocumentsCompleted As GetFoldersAndDocumentsCompletedEventHandler
        
        ''' <summary>
        ''' GetFoldersCompleted, GetFolders1Completed and GetFolders2Completed are three independent
        ''' events. Code listening for folder listings must attach to whichever variant it actually
        ''' calls.
        ''' </summary>
        Public Event GetFoldersCompleted As GetFoldersCompletedEventHandler
        
        ''' <summary>
        ''' GetFoldersAndDocuments1Completed and GetFoldersAndDocuments2Completed are separate from
        ''' the unnumbered GetFoldersAndDocumentsCompleted above and from each other.
        ''' </summary>
        Public Event GetFoldersAndDocuments1Completed As GetFoldersAndDocuments1CompletedEventHandler
        
        Public Event GetFoldersAndDocuments2Completed As GetFoldersAndDocuments2CompletedEventHandler
        
        ''' <summary>
        ''' GetFoldersAndDocumentsByPage2Completed and GetFoldersAndDocumentsByPageCompleted are
        ''' different events despite the shared stem.
        ''' </summary>
        Public Event GetFoldersAndDocumentsByPage2Completed As GetFoldersAndDocumentsByPage2CompletedEventHandler
        
        Public Event GetFolders1Completed As GetFolders1CompletedEventHandler
        
        Public Event GetFolders2Completed As GetFolders2CompletedEventHandler
        
        Public Event GetDocuments1Completed As GetDocuments1CompletedEventHandler
        
        ''' <summary>
        ''' GetFoldersByPageCompleted and GetDocumentsByPageCompleted are separate from the unpaged
        ''' folder and document events. The ByPage suffix is part of each name.
        ''' </summary>
        Public Event GetFoldersByPageCompleted As GetFoldersByPageCompletedEventHandler
        
        Public Event GetDocumentsByPageCompleted As GetDocumentsByPageCompletedEventHandler
        
        Public Event GetFoldersAndDocumentsByPageCompleted As GetFoldersAndDocumentsByPageCompletedEventHandler
        
        ''' <summary>
        ''' CopyCompleted and MoveCompleted are unrelated events. A handler on one is not called for
        ''' the other.
        ''' </summary>
        Public Event CopyCompleted As CopyCompletedEventHandler
        
        ''' <summary>
        ''' DownloadZipCompleted and DownloadZipWithHandlerCompleted are two events. Only the
        ''' WithHandler suffix separates them.
        ''' </summary>
        Public Event DownloadZipCompleted As DownloadZipCompletedEventHandler
        
        Public Event DownloadZipWithHandlerCompleted As DownloadZipWithHandlerCompletedEventHandler
        
        ''' <summary>
        ''' DownloadDocumentCompleted and DownloadDocumentVersionCompleted are separate events.
        ''' </summary>
        Public Event DownloadDocumentCompleted As DownloadDocumentCompletedEventHandler
        
        Public Event DownloadDocumentVersionCompleted As DownloadDocumentVersionCompletedEventHandler
        
        ''' <summary>
        ''' GetDownloadInfo and GetDownloadHandler each have a ByVersion event, which makes four
        ''' events here. Subscribing to a plain one does not cover its ByVersion variant.
        ''' </summary>
        Public Event GetDownloadInfoCompleted As GetDownloadInfoCompletedEventHandler
        
        Public Event GetDownloadInfoByVersionCompleted As GetDownloadInfoByVersionCompletedEventHandler
        
        Public Event GetDownloadHandlerCompleted As GetDownloadHandlerCompletedEventHandler
        
        Public Event GetDownloadHandlerByVersionCompleted As GetDownloadHandlerByVersionCompletedEventHandler
        
        ''' <summary>
        ''' DownloadFileChunkCompleted is independent of UploadFileChunkCompleted near the top of
        ''' the list.
        ''' </summary>
        Public Event DownloadFileChunkCompleted As DownloadFileChunkCompletedEventHandler
        
        Public Event CreateDocumentShortcutCompleted As CreateDocumentShortcutCompletedEventHandler
        
        Public Event CreateURLCompleted As CreateURLCompletedEventHandler
        
        ''' <summary>
        ''' CreateUploadHandlerCompleted matches DeleteUploadHandlerCompleted near the top by name
        ''' only. Each keeps its own handler list.
        ''' </summary>
        Public Event CreateUploadHandlerCompleted As CreateUploadHandlerCompletedEventHandler
        
    End Class
    
End Namespace
