/*
 * The Outlook types that the interop fragment (Interop.Outlook.cs, Interop.UserProperties.cs) and
 * the VB callers name and that the fragment lacks, declared from those uses only. Members are those
 * the callers use: 008 OutlookClass (New Application, GetNamespace, GetDefaultFolder, the contacts
 * folder's Items and Folders, the contact fields it copies) and 006 MailGestoreDiDefaultClass
 * (Application.Version after CreateObject("Outlook.Application"); Apri's new mail: CreateItem, its
 * recipients, subject, body, attachments, Display, Send and the Send event). The interfaces and enumerations
 * that only the task item classes and UserProperties name are declared without members.
 */
namespace Outlook
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The Outlook application. New Application makes an ApplicationClass, which hands its calls to
    /// the program's class registered as "Outlook.Application" (stubs/Outlook/ApplicationClass.cs).
    /// </summary>
    [CoClass(typeof(ApplicationClass))]
    public interface Application
    {
        string Version { get; }
        NameSpace GetNamespace(string Type);
        object CreateItem(OlItemType ItemType);
    }

    public enum OlItemType
    {
        olMailItem = 0
    }

    public enum OlMailRecipientType
    {
        olOriginator = 0,
        olTo = 1,
        olCC = 2,
        olBCC = 3
    }

    public interface _MailItem
    {
        Recipients Recipients { get; }
        Attachments Attachments { get; }
        string Subject { get; set; }
        string Body { get; set; }
        string HTMLBody { get; set; }
        void Display(object Modal);
        void Send();
    }

    /// <summary>Raised when the mail is sent (by the user or by Send); Cancel true stops the send.</summary>
    public delegate void ItemEvents_10_SendEventHandler(ref bool Cancel);

    public interface ItemEvents_10_Event
    {
        event ItemEvents_10_SendEventHandler Send;
    }

    public interface MailItem : _MailItem, ItemEvents_10_Event { }

    public interface Recipients
    {
        Recipient Add(string Name);
    }

    /// <summary>Type is an OlMailRecipientType value (To, CC, BCC).</summary>
    public interface Recipient
    {
        int Type { get; set; }
    }

    public interface Attachments
    {
        Attachment Add(object Source);
    }

    public interface Attachment { }

    public interface NameSpace
    {
        MAPIFolder GetDefaultFolder(OlDefaultFolders FolderType);
    }

    public enum OlDefaultFolders
    {
        olFolderContacts
    }

    public interface MAPIFolder
    {
        Items Items { get; }
        Folders Folders { get; }
    }

    /// <summary>The subfolders of a folder, walked with GetFirst and GetNext.</summary>
    public interface Folders
    {
        int Count { get; }
        MAPIFolder GetFirst();
        MAPIFolder GetNext();
    }

    /// <summary>The items of a folder, walked with GetFirst and GetNext; Nothing after the last.</summary>
    public interface Items
    {
        object GetFirst();
        object GetNext();
    }

    public interface ContactItem
    {
        string FullName { get; }
        string CompanyName { get; }
        string Email1Address { get; }
        string BusinessFaxNumber { get; }
    }

    public interface _TaskItem { }
    public interface TaskItem { }
    public interface _TaskRequestAcceptItem { }
    public interface TaskRequestAcceptItem { }
    public interface _TaskRequestDeclineItem { }
    public interface TaskRequestDeclineItem { }
    public interface _TaskRequestItem { }
    public interface TaskRequestItem { }
    public interface _TaskRequestUpdateItem { }
    public interface TaskRequestUpdateItem { }
    public interface ItemEvents_Event { }
    public interface RecurrencePattern { }
    public interface UserProperty { }

    public enum OlInspectorClose { }
    public enum OlTaskResponse { }
    public enum OlObjectClass { }
    public enum OlUserPropertyType { }
}
