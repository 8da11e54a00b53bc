/*
 * Declares COM interop interfaces for the WMI scripting library, so managed code can call its
 * property, qualifier and refresher objects through the runtime's COM wrappers. Each member
 * carries a DispId, and late-bound callers reach members by those numbers. The property set and
 * the qualifier set hand out items by name, while the refresher hands out items by integer index.
 * The three collections expose DISPID_NEWENUM enumerators, which lets managed code run foreach
 * over them.
 */
using System;
using System.Collections;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace WbemScripting
{
	/// <summary>
	/// Wraps one named value of a WMI object; the wrapper's runtime, not managed code, carries out
	/// every call.
	/// </summary>
	[ComImport]
	[Guid("1A388F98-D4BA-11D1-8B09-00600806D9B6")]
	[DefaultMember("Value")]
	[TypeLibType(4176)]
	public interface ISWbemProperty
	{
		/// <summary>
		/// Value crosses as a VARIANT; the getter and setter share DispId 0, which
		/// makes Value the default member that late-bound callers reach without naming it.
		/// </summary>
		[DispId(0)]
		object Value
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.Struct)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In, MarshalAs(UnmanagedType.Struct)]
			set;
		}
	}
	[ComImport]
	[Guid("DEA0A7B2-D4BA-11D1-8B09-00600806D9B6")]
	[TypeLibType(4176)]
	[DefaultMember("Item")]
	public interface ISWbemPropertySet : IEnumerable
	{
		/// <summary>
		/// DispId -4 is the standard new-enum slot; the custom marshaler turns the returned COM
		/// IEnumVARIANT into an IEnumerator, and `new` binds IEnumerable.GetEnumerator to this COM
		/// member.
		/// </summary>
		[DispId(-4)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		new IEnumerator GetEnumerator();

		/// <summary>
		/// DispId 0 makes Item the default member, so late-bound indexing by name lands here; the
		/// name crosses as a BSTR.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(0)]
		SWbemProperty Item([In] [MarshalAs(UnmanagedType.BStr)] string strName, [In] int iFlags = 0);

		/// <summary>
		/// Takes the CIM type as an enum; with bIsArray left false, the property is declared as a
		/// single value rather than an array.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(2)]
		SWbemProperty Add([In] [MarshalAs(UnmanagedType.BStr)] string strName, [In] WbemCimtypeEnum iCimType, [In] bool bIsArray = false, [In] int iFlags = 0);

		/// <summary>
		/// Removes by name and returns nothing.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(3)]
		void Remove([In] [MarshalAs(UnmanagedType.BStr)] string strName, [In] int iFlags = 0);
	}
	[ComImport]
	[Guid("79B05932-D3B7-11D1-8B06-00600806D9B6")]
	[TypeLibType(4304)]
	[DefaultMember("Value")]
	public interface ISWbemQualifier
	{
		/// <summary>
		/// Follows the same pattern as ISWbemProperty.Value, with one VARIANT read and written
		/// through DispId 0.
		/// </summary>
		[DispId(0)]
		object Value
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.Struct)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In, MarshalAs(UnmanagedType.Struct)]
			set;
		}
	}
	[TypeLibType(4304)]
	[ComImport]
	[Guid("9B16ED16-D3DF-11D1-8B08-00600806D9B6")]
	[DefaultMember("Item")]
	public interface ISWbemQualifierSet : IEnumerable
	{
		/// <summary>
		/// Uses the same enumerator marshaling as the property set.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		[DispId(-4)]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		new IEnumerator GetEnumerator();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(0)]
		SWbemQualifier Item([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] int iFlags = 0);

		/// <summary>
		/// The value is passed by reference as a VARIANT; the three propagation and override flags
		/// default to true.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(2)]
		SWbemQualifier Add([In] [MarshalAs(UnmanagedType.BStr)] string strName, [In] [MarshalAs(UnmanagedType.Struct)] ref object varVal, [In] bool bPropagatesToSubclass = true, [In] bool bPropagatesToInstance = true, [In] bool bIsOverridable = true, [In] int iFlags = 0);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(3)]
		void Remove([In] [MarshalAs(UnmanagedType.BStr)] string strName, [In] int iFlags = 0);
	}
	[ComImport]
	[TypeLibType(4288)]
	[Guid("5AD4BF92-DAAB-11D3-B38F-00105A1F473A")]
	public interface ISWbemRefreshableItem
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(6)]
		void Remove([In] int iFlags = 0);
	}
	[ComImport]
	[Guid("14D8250E-D9C2-11D3-B38F-00105A1F473A")]
	[DefaultMember("Item")]
	[TypeLibType(4288)]
	public interface ISWbemRefresher : IEnumerable
	{
		[DispId(-4)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new IEnumerator GetEnumerator();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(0)]
		[return: MarshalAs(UnmanagedType.Interface)]
		SWbemRefreshableItem Item([In] int iIndex);

		/// <summary>
		/// Registers a single instance, named by its path, with a services object; the flags and
		/// the named-value set may be omitted, and the set crosses as an IDispatch.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(2)]
		SWbemRefreshableItem Add([In] [MarshalAs(UnmanagedType.Interface)] SWbemServicesEx objWbemServices, [In] [MarshalAs(UnmanagedType.BStr)] string bsInstancePath, [In] [Optional] [DefaultParameterValue(0)] int iFlags, [In] [Optional] [MarshalAs(UnmanagedType.IDispatch)] [IDispatchConstant] object objWbemNamedValueSet);

		/// <summary>
		/// Registers a whole class by name rather than by instance path, and returns the new item
		/// the same way Add does.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(3)]
		SWbemRefreshableItem AddEnum([In] [MarshalAs(UnmanagedType.Interface)] SWbemServicesEx objWbemServices, [In] [MarshalAs(UnmanagedType.BStr)] string bsClassName, [In] [Optional] [DefaultParameterValue(0)] int iFlags, [In] [Optional] [MarshalAs(UnmanagedType.IDispatch)] [IDispatchConstant] object objWbemNamedValueSet);

		/// <summary>
		/// Removes the item at the given index, unlike the item-level Remove, which takes only
		/// flags.
		/// </summary>
		[DispId(4)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Remove([In] int iIndex, [In] int iFlags = 0);

		/// <summary>
		/// Refresh and DeleteAll act on the whole collection rather than on one index.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(5)]
		void Refresh([In] int iFlags = 0);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(7)]
		void DeleteAll();
	}
}
