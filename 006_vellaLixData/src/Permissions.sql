-- The permissions a role can be given (class Permissions; RolePermissions rows refer to them by
-- ID). The ids are the ones the program tests: the enums Permission, PermissionName,
-- SecureFeatures, PermissionSets and PermissionsManager.PrivilegeEnum/Permissions/Permission, the UI's
-- USER_PERMISSION and ApplicationObjectsEnum,
-- and the numbers the screens pass to PermissionsManager.HasPermission. XPO adds the class's
-- other columns to this table when it first uses it. Batches are separated by GO lines.

CREATE TABLE [dbo].[Permissions](
	[ID] [int] NOT NULL,
	[PermissionName] [nvarchar](100) NULL,
	[PermissionDescription] [nvarchar](255) NULL,
 CONSTRAINT [PK_Permissions] PRIMARY KEY CLUSTERED ([ID] ASC)
)
GO
INSERT INTO [dbo].[Permissions] ([ID], [PermissionName], [PermissionDescription]) VALUES
(18, N'EditItems', N'Change items and their fees'),
(1001, N'CanSeeAllClients', N'See every client, whatever the client access rows say'),
(1010, N'EditOtherAppointments', N'Change other practitioners'' appointments'),
(1024, N'ReportView', N'Open the custom reports list in maintenance'),
(1025, N'AccessOptions', N'Open the options'),
(2001, N'EditInvoices', N'Change invoices'),
(2003, N'DeleteRefunds', N'Delete refunds'),
(2010, N'CanIssueRefunds', N'Issue refunds'),
(2020, N'ApproveMedicareClaims', N'Send Medicare claims'),
(3001, N'CoreData', N'Change the maintenance lists (core data)'),
(3002, N'DeleteReferrers', N'Delete referrers'),
(3021, N'UpdateMBS', N'Import the MBS and DVA fee schedules'),
(4000, N'EditLookupLists', N'Change lookup lists in maintenance'),
(4023, N'DeleteDocuments', N'Delete client documents'),
(4024, N'DeleteTask', N'Delete client tasks'),
(5000, N'UserAdmin', N'Manage users, roles and their security'),
(5001, N'BulkEditClients', N'Change or delete many clients at once'),
(5004, N'PracticeOptions', N'Change the practice options'),
(5005, N'ClientIdentifiers', N'Manage client identifiers'),
(5006, N'ModifySharedClientDetailsLayout', N'Change the shared client details layout'),
(5007, N'GenerateClientSLK', N'Generate client SLKs'),
(5008, N'InvoiceOptions', N'Change the invoice options'),
(5009, N'GenerateClientID', N'Allocate client IDs'),
(5010, N'CalendarAdmin', N'Manage calendars'),
(5011, N'AccessAuditLogs', N'Read the audit logs'),
(5012, N'ImportMedicarePDF', N'Import Medicare PDF statements'),
(5013, N'AdminMergeClients', N'Merge client records'),
(6000, N'CanUseMailMerge', N'Use mail merge')
GO
