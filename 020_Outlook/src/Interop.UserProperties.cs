/*
 * Declares the dual COM interface, identified by its IID, for a collection of user-defined
 * properties. Its leading read-only properties expose the owning application, object class,
 * session and parent. The remaining members count, fetch, add, find and remove entries, each bound
 * to the DispId the COM object expects.
 */
using System;
using System.Runtime.InteropServices;

namespace Outlook {

    /// <summary>
    /// For a ComImport dual interface, declaration order fixes the vtable slots, so reordering or
    /// inserting members would send early-bound calls to the wrong methods.
    /// </summary>
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    [Guid("0006303D-0000-0000-C000-000000000046")]
    public interface UserProperties {
        
        [DispId(61440)]
        Application Application {
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(61440)]
            get;
        }
        
        [DispId(61450)]
        OlObjectClass Class {
            [DispId(61450)]
            get;
        }
        
        [DispId(61451)]
        NameSpace Session {
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(61451)]
            get;
        }
        
        [DispId(61441)]
        object Parent {
            [return: MarshalAs(UnmanagedType.IDispatch)]
            [DispId(61441)]
            get;
        }
        
        [DispId(80)]
        int Count {
            [DispId(80)]
            get;
        }
        
        /// <summary>
        /// Index is a VARIANT, so the caller's boxed value reaches the COM object as given, whereas
        /// Remove accepts only an int.
        /// </summary>
        [DispId(81)]
        [return: MarshalAs(UnmanagedType.Interface)]
        UserProperty Item([In(), MarshalAs(UnmanagedType.Struct)] object Index);
        
        /// <summary>
        /// Name and Type are required, while the last two VARIANT arguments are Optional.
        /// </summary>
        [DispId(102)]
        [return: MarshalAs(UnmanagedType.Interface)]
        UserProperty Add([In(), MarshalAs(UnmanagedType.BStr)] string Name, [In()] OlUserPropertyType Type, [In(), Optional, MarshalAs(UnmanagedType.Struct)] object AddToFolderFields, [In(), Optional, MarshalAs(UnmanagedType.Struct)] object DisplayFormat);
        
        [DispId(103)]
        [return: MarshalAs(UnmanagedType.Interface)]
        UserProperty Find([In(), MarshalAs(UnmanagedType.BStr)] string Name, [In(), Optional, MarshalAs(UnmanagedType.Struct)] object Custom);
        
        [DispId(82)]
        void Remove([In()] int Index);
    }
}
