/*
 * The Outlook types that the interop fragment (Interop.Outlook.cs, Interop.UserProperties.cs) and
 * the VB callers name and that the fragment lacks, declared from those uses only. Members are those
 * the callers use: 008 OutlookClass (New Application, GetNamespace, GetDefaultFolder, the contacts
 * folder's Items and Folders, the contact fields it copies) and 006 MailGestoreDiDefaultClass
 * (Application.Version after CreateObject("Outlook.Application")). The interfaces and enumerations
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
    }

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
