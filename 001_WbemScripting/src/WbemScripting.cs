/*
 * Declares managed classes that bind to the WMI scripting COM classes, so managed code can read
 * and change WMI property and qualifier values, keep a refresher of items, and receive events
 * through a sink. Each class is marked ComImport with a GUID and has only extern members, so the
 * runtime sends every call to the COM object through the interfaces the class lists. The set
 * classes and the refresher expose Item as their default member and return an enumerator, so they
 * can be indexed and iterated with foreach.
 */
namespace WbemScripting
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The GUID is the class id the runtime uses to create or match the COM object.
    /// ClassInterfaceType.None means callers reach it only through the listed interfaces, and
    /// DefaultMember makes Value the default for late-bound callers.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("04B83D5D-21AE-11D2-8B33-00600806D9B6"), DefaultMember("Value")]
    public class SWbemPropertyClass : ISWbemProperty, SWbemProperty
    {
        /// <summary>
        /// DispId 0 is the COM default member, matching DefaultMember. Struct marshaling passes the
        /// value as a VARIANT, so the runtime type of the object depends on what the COM side
        /// stores.
        /// </summary>
        [DispId(0)]
        public virtual extern object Value
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In, MarshalAs(UnmanagedType.Struct)]
            set;
        }
    }

    [ClassInterface(ClassInterfaceType.None), Guid("04B83D5C-21AE-11D2-8B33-00600806D9B6"), ComImport, DefaultMember("Item")]
    public class SWbemPropertySetClass : ISWbemPropertySet, SWbemPropertySet, IEnumerable
    {
        /// <summary>
        /// DispId -4 is the COM new-enum id. The custom marshaler wraps the returned IEnumVARIANT
        /// in a managed IEnumerator, and FRestricted hides the member from type browsers.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();

        /// <summary>
        /// The name travels as a BSTR, and iFlags is 0 when omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern SWbemProperty Item([In, MarshalAs(UnmanagedType.BStr)] string strName, [In] int iFlags = 0);

        /// <summary>
        /// bIsArray defaults to false, so a scalar of iCimType is added unless the caller asks for
        /// an array.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern SWbemProperty Add([In, MarshalAs(UnmanagedType.BStr)] string strName, [In] WbemCimtypeEnum iCimType, [In] bool bIsArray = false, [In] int iFlags = 0);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern void Remove([In, MarshalAs(UnmanagedType.BStr)] string strName, [In] int iFlags = 0);
    }

    [ComImport, Guid("04B83D5F-21AE-11D2-8B33-00600806D9B6"), DefaultMember("Value"), ClassInterface(ClassInterfaceType.None)]
    public class SWbemQualifierClass : ISWbemQualifier, SWbemQualifier
    {
        [DispId(0)]
        public virtual extern object Value
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In, MarshalAs(UnmanagedType.Struct)]
            set;
        }
    }

    /// <summary>
    /// Mirrors the property set: Item is the default member and GetEnumerator yields qualifiers.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), DefaultMember("Item"), Guid("04B83D5E-21AE-11D2-8B33-00600806D9B6")]
    public class SWbemQualifierSetClass : ISWbemQualifierSet, SWbemQualifierSet, IEnumerable
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern SWbemQualifier Item([In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int iFlags = 0);

        /// <summary>
        /// varVal is passed by reference as a VARIANT, and the two propagation flags and the
        /// override flag each default to true when omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern SWbemQualifier Add([In, MarshalAs(UnmanagedType.BStr)] string strName, [In, MarshalAs(UnmanagedType.Struct)] ref object varVal, [In] bool bPropagatesToSubclass = true, [In] bool bPropagatesToInstance = true, [In] bool bIsOverridable = true, [In] int iFlags = 0);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern void Remove([In, MarshalAs(UnmanagedType.BStr)] string strName, [In] int iFlags = 0);
    }

    [Guid("8C6854BC-DE4B-11D3-B390-00105A1F473A"), ComImport, ClassInterface(ClassInterfaceType.None)]
    public class SWbemRefreshableItemClass : ISWbemRefreshableItem, SWbemRefreshableItem
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(6)]
        public virtual extern void Remove([In] int iFlags = 0);
    }

    /// <summary>
    /// FCanCreate marks the class as creatable, so new SWbemRefresherClass() makes a COM instance.
    /// Unlike the set classes, its Item takes an integer index rather than a name.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("D269BF5C-D9C1-11D3-B38F-00105A1F473A"), ClassInterface(ClassInterfaceType.None), DefaultMember("Item"), ComImport]
    public class SWbemRefresherClass : ISWbemRefresher, SWbemRefresher, IEnumerable
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern SWbemRefreshableItem Item([In] int iIndex);

        /// <summary>
        /// iFlags defaults to 0. The named value set goes as IDispatch, and IDispatchConstant makes
        /// an omitted argument pass a DispatchWrapper around null.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern SWbemRefreshableItem Add([In, MarshalAs(UnmanagedType.Interface)] SWbemServicesEx objWbemServices, [In, MarshalAs(UnmanagedType.BStr)] string bsInstancePath, [In, Optional, DefaultParameterValue(0)] int iFlags, [In, Optional, MarshalAs(UnmanagedType.IDispatch), IDispatchConstant] object objWbemNamedValueSet);

        /// <summary>
        /// Same shape as Add, but takes a class name instead of an instance path.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern SWbemRefreshableItem AddEnum([In, MarshalAs(UnmanagedType.Interface)] SWbemServicesEx objWbemServices, [In, MarshalAs(UnmanagedType.BStr)] string bsClassName, [In, Optional, DefaultParameterValue(0)] int iFlags, [In, Optional, MarshalAs(UnmanagedType.IDispatch), IDispatchConstant] object objWbemNamedValueSet);

        /// <summary>
        /// iIndex is the same integer key that Item takes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        public virtual extern void Remove([In] int iIndex, [In] int iFlags = 0);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]
        public virtual extern void Refresh([In] int iFlags = 0);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(7)]
        public virtual extern void DeleteAll();
    }

    /// <summary>
    /// ComSourceInterfaces names the outgoing event interface in a null-separated list that ends
    /// with a double null. ISWbemSinkEvents_Event lets managed handlers subscribe to those events.
    /// </summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [ComSourceInterfacesAttribute("WbemScripting.ISWbemSinkEvents\0\0")]
    [ComImportAttribute()]
    [GuidAttribute("75718C9A-F029-11D1-A1AC-00C04FB6C223")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate)]
    public class SWbemSinkClass : ISWbemSink, SWbemSink, ISWbemSinkEvents_Event
    {
        
        /// <summary>
        /// DispId 1 on the sink interface; the call is forwarded to the COM sink object.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1)]
        public virtual extern void Cancel();
    }
}
