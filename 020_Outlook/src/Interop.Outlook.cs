/*
 * Declares five COM coclass wrappers for task items and task request messages. Each class is
 * marked ComImport with a CLSID in its Guid, so constructing one makes the runtime create the COM
 * object instead of a managed instance. Every extern method carries InternalCall, so its call is
 * forwarded to that COM object, identified by its DispId, and no managed body runs. All five
 * classes share the common item verbs under identical DispIds and raise item events through the
 * interface named in ComSourceInterfaces. The request classes add only GetAssociatedTask, while
 * TaskItemClass adds assignment, recurrence, response and status members.
 */
namespace Outlook {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// With ClassInterfaceType.None the runtime generates no class interface, so callers reach
    /// these members through the implemented interfaces. The ComSourceInterfaces string is a
    /// null-delimited list holding one event interface name, ended by the two trailing nulls.
    /// </summary>
    [ComImport()]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("Outlook.ItemEvents\0\0")]
    [Guid("00061032-0000-0000-C000-000000000046")]
    public class TaskItemClass : _TaskItem, TaskItem, ItemEvents_Event
    {
        /// <summary>
        /// The DispId number, not the method name, identifies the member when the COM object is
        /// called through IDispatch, which is why Close keeps 61475 in every class in this file.
        /// SaveMode crosses as its enum value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61475)]
        public virtual extern void Close([In] OlInspectorClose SaveMode);
        /// <summary>
        /// The copy returns as an IDispatch reference typed only as object, so callers must cast it
        /// to the item interface they need.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61490)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Copy();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61514)]
        public virtual extern void Delete();
        /// <summary>
        /// Modal is marshalled as a VARIANT (UnmanagedType.Struct), so any boxed value can be
        /// passed, and the Optional flag lets callers leave it out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61606)]
        public virtual extern void Display([In, Optional, MarshalAs(UnmanagedType.Struct)] object Modal);
        /// <summary>
        /// DestFldr goes across as its COM interface pointer, and the moved item returns the same
        /// way as Copy's result, as an untyped IDispatch object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61492)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Move([In, MarshalAs(UnmanagedType.Interface)] MAPIFolder DestFldr);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61491)]
        public virtual extern void PrintOut();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61512)]
        public virtual extern void Save();
        /// <summary>
        /// Path is marshalled as a BSTR, and Type is an optional VARIANT handled the same way as
        /// Display's Modal.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61521)]
        public virtual extern void SaveAs([In, MarshalAs(UnmanagedType.BStr)] string Path, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Type);
        /// <summary>
        /// Unlike Copy and Move, the result is marshalled straight to the TaskItem interface, so no
        /// cast is needed on the returned object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(63008)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TaskItem Assign();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(63010)]
        public virtual extern void CancelResponseState();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61605)]
        public virtual extern void ClearRecurrencePattern();
        /// <summary>
        /// The pattern is returned as a typed interface pointer rather than an IDispatch object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61604)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern RecurrencePattern GetRecurrencePattern();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(62989)]
        public virtual extern void MarkComplete();
        /// <summary>
        /// Both flags are VARIANTs but carry no Optional attribute, so every call must supply a
        /// value for each one.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(63009)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TaskItem Respond([In] OlTaskResponse Response, [In, MarshalAs(UnmanagedType.Struct)] object fNoUI, [In, MarshalAs(UnmanagedType.Struct)] object fAdditionalTextDialog);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61557)]
        public virtual extern void Send();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(63012)]
        public virtual extern bool SkipRecurrence();
        /// <summary>
        /// As with Copy, the report comes back as an untyped IDispatch object that callers must
        /// cast.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(62994)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object StatusReport();
    }

    /// <summary>
    /// Carries the same attribute set as TaskItemClass under its own CLSID. The attributes appear
    /// in a different order from class to class, which has no effect on how the runtime reads them.
    /// </summary>
    [ComImport()]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("Outlook.ItemEvents\0\0")]
    [Guid("00061052-0000-0000-C000-000000000046")]
    public class TaskRequestAcceptItemClass : _TaskRequestAcceptItem, TaskRequestAcceptItem, ItemEvents_Event
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61475)]
        public virtual extern void Close([In] OlInspectorClose SaveMode);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61490)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Copy();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61514)]
        public virtual extern void Delete();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61606)]
        public virtual extern void Display([In, Optional, MarshalAs(UnmanagedType.Struct)] object Modal);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61492)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Move([In, MarshalAs(UnmanagedType.Interface)] MAPIFolder DestFldr);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61491)]
        public virtual extern void PrintOut();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61512)]
        public virtual extern void Save();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61521)]
        public virtual extern void SaveAs([In, MarshalAs(UnmanagedType.BStr)] string Path, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Type);
        /// <summary>
        /// AddToTaskList is passed as a plain bool. The task returns typed as TaskItem, the same
        /// interface that Assign returns, and GetAssociatedTask keeps DispId 61460 in each request
        /// class.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61460)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TaskItem GetAssociatedTask([In] bool AddToTaskList);
    }

    /// <summary>
    /// Repeats the request-item member set of TaskRequestAcceptItemClass with its own CLSID and
    /// class interfaces.
    /// </summary>
    [ComImport()]
    [Guid("00061053-0000-0000-C000-000000000046")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("Outlook.ItemEvents\0\0")]
    public class TaskRequestDeclineItemClass : _TaskRequestDeclineItem, TaskRequestDeclineItem, ItemEvents_Event
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61475)]
        public virtual extern void Close([In] OlInspectorClose SaveMode);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61490)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Copy();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61514)]
        public virtual extern void Delete();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61606)]
        public virtual extern void Display([In, Optional, MarshalAs(UnmanagedType.Struct)] object Modal);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61492)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Move([In, MarshalAs(UnmanagedType.Interface)] MAPIFolder DestFldr);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61491)]
        public virtual extern void PrintOut();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61512)]
        public virtual extern void Save();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61521)]
        public virtual extern void SaveAs([In, MarshalAs(UnmanagedType.BStr)] string Path, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Type);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61460)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TaskItem GetAssociatedTask([In] bool AddToTaskList);
    }

    /// <summary>
    /// Another request-item wrapper whose members match those of the accept and decline classes one
    /// for one.
    /// </summary>
    [ComImport()]
    [Guid("00061050-0000-0000-C000-000000000046")]
    [ComSourceInterfaces("Outlook.ItemEvents\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    public class TaskRequestItemClass : _TaskRequestItem, TaskRequestItem, ItemEvents_Event
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61475)]
        public virtual extern void Close([In] OlInspectorClose SaveMode);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61490)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Copy();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61514)]
        public virtual extern void Delete();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61606)]
        public virtual extern void Display([In, Optional, MarshalAs(UnmanagedType.Struct)] object Modal);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61492)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Move([In, MarshalAs(UnmanagedType.Interface)] MAPIFolder DestFldr);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61491)]
        public virtual extern void PrintOut();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61512)]
        public virtual extern void Save();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61521)]
        public virtual extern void SaveAs([In, MarshalAs(UnmanagedType.BStr)] string Path, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Type);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61460)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TaskItem GetAssociatedTask([In] bool AddToTaskList);
    }

    /// <summary>
    /// The last request-item wrapper. Its DispIds must stay equal to those in the sibling classes,
    /// because dispatch resolves members by number.
    /// </summary>
    [ComImport()]
    [Guid("00061051-0000-0000-C000-000000000046")]
    [ComSourceInterfaces("Outlook.ItemEvents\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    public class TaskRequestUpdateItemClass : _TaskRequestUpdateItem, TaskRequestUpdateItem, ItemEvents_Event
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61475)]
        public virtual extern void Close([In] OlInspectorClose SaveMode);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61490)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Copy();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61514)]
        public virtual extern void Delete();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61606)]
        public virtual extern void Display([In, Optional, MarshalAs(UnmanagedType.Struct)] object Modal);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61492)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Move([In, MarshalAs(UnmanagedType.Interface)] MAPIFolder DestFldr);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61491)]
        public virtual extern void PrintOut();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61512)]
        public virtual extern void Save();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61521)]
        public virtual extern void SaveAs([In, MarshalAs(UnmanagedType.BStr)] string Path, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Type);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61460)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TaskItem GetAssociatedTask([In] bool AddToTaskList);
    }
}
