/*
 * Declares contracts and constants for the UI layer. Enums give fixed codes for health identifier
 * update results and for a permission. Interfaces list the properties and calls a view exposes for
 * client merging, HI service settings, invoice splitting, maintenance navigation, reminder
 * templates and SMS sending; they hold no state or logic. Restart options and sequentially laid
 * out, one-byte-packed structs complete the file, the structs being shaped for passing to native
 * code.
 */
using System;
using System.Data;

namespace vellaLix.UI
{
    /// <summary>
    /// Each member has an explicit value, so its integer form stays the same even if members are
    /// reordered.
    /// </summary>
    public enum ClientHealthIdentifierUpdateStatus : int
    {
        NewHealthIdentifier = 0,

        NewHealthIdentifierDupliate = 1,
        Unchanged = 2,

        NoHealthIdentifier = 3,

        DiscardedMatchingCriteria = 4,
        DiscardedNotVerified = 5,
        Removed = 6
    }

    public interface IClientMerger
    {
        void CloseForm();
    }

    public interface IHIServiceSettings
    {
        string HPIIQualifier { get; set; }
        string HPIOQualifier { get; set; }
        string VendorID { get; set; }
        string VendorQualifier { get; set; }
        string ProductPlatform { get; set; }
        string ProductName { get; set; }
        string ProductVersion { get; set; }
        string HealthIdentifierQualifier { get; set; }
        Uri ServiceAddress { get; set; }
        int MaxRequestsBatchSync { get; set; }
        int MaxLengthClientName { get; set; }
    }

    public enum HIServicePermissions : int
    {
        Lookup_Individual_Health_Identifier = 1030
    }
}

 
namespace vellaLix.UI
{
    public interface IInvoiceSplitter
    {
        decimal ClientAmount { get; set; }
        Guid ClientGUID { get; set; }
        decimal ThirdPartyAmount { get; set; }
        Guid ThirdPartyGuid { get; set; }
        /// <summary>
        /// Set-only, so a view can be given the biller list but cannot hand it back.
        /// </summary>
        DevExpress.Xpo.XPCollection<Data.Client> ThirdPartyBillerList { set; }
    }
}
namespace vellaLix.UI
{
    public interface IMaintenanceControl : IMaintenanceControlGrid
    {
        void MoveFirst();
        void MoveLast();
        void MoveNext();
        void MovePrev();
        void Delete();
        DataSet MaintenanceDataSet { get; }
    }
}
 
namespace vellaLix.UI
{
    public interface IReminderTemplate
    {
        DevExpress.Xpo.XPCollection<Data.ContactTypes> ContactTypeList { set; }
        /// <summary>
        /// Unlike the set-only ContactTypeList, this list can also be read back from the view.
        /// </summary>
        DevExpress.Xpo.XPCollection<Data.Templates> ReminderTemplateList { get; set; }
    }
}
namespace vellaLix.UI
{
    public interface ISMSMultiple
    {
        System.Collections.Generic.List<Data.ClientSegment> RecipientList { get; set; }
        string Message { get; set; }
    }
}
namespace vellaLix.UI
{
    public interface ISMSSingle
    {
        /// <summary>
        /// ClientList and MobileNumberList are set-only inputs, while the selected client, number
        /// and message can be both read and written.
        /// </summary>
        System.Collections.Generic.ICollection<Data.UserVisibleClientList> ClientList { set; }

        Guid ClientGUID { get; set; }
        string CountryID { get; set; }
        string MobileNumber { get; set; }
        System.Collections.ArrayList MobileNumberList { set; }
        string Message { get; set; }
        DevExpress.Xpo.XPCollection<Data.Templates> SMSTemplateList { set; }
    }
}
namespace vellaLix.UI
{
    //---------------------------ENUMS----------------------------
    public enum RestartOptions : int
    {
        LogOff = 0x0,
        ShutDown = 0x1,
        Reboot = 0x2,
        PowerOff = 0x8,
        /// <summary>
        /// Suspend and Hibernate use negative values, which keeps them apart from the non-negative
        /// values above.
        /// </summary>
        Suspend = -1,
        Hibernate = -2
    }

    //---------------------------STRUCTURES----------------------------
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 1)]
    internal struct LUID
    {
        /// <summary>
        /// Together the two 32-bit halves hold one 64-bit locally unique identifier.
        /// </summary>
        public int LowPart;
        public int HighPart;
    }

    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 1)]
    internal struct LUID_AND_ATTRIBUTES
    {
        public LUID pLuid;
        public int Attributes;
    }

    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 1)]
    internal struct TOKEN_PRIVILEGES
    {
        /// <summary>
        /// Only one LUID_AND_ATTRIBUTES entry fits inline, so this count describes a single
        /// privilege.
        /// </summary>
        public int PrivilegeCount;
        public LUID_AND_ATTRIBUTES Privileges;
    }
}
