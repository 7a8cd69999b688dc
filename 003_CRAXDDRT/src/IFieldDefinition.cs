/*
 * Declares a read-only COM interface that describes a field by its kind, value type, byte count
 * and name, its current, previous and next values, and its parent report. Each property has only a
 * getter, tagged with the property's own DispId.
 */
using System;
using System.Runtime.InteropServices;

namespace CRAXDDRT {
	[Guid("AF37680D-6120-4E28-96DD-63FD2DC27B7A")]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	[ComImport]
	public interface IFieldDefinition {
		[DispId(101)]
		CRFieldKind Kind {
			[DispId(101)]
			get;
		}

		[DispId(162)]
		[ComAliasName("CRAXDDRT.CRFieldValueType")]
		CRFieldValueType ValueType {
			[DispId(162)]
			[return: ComAliasName("CRAXDDRT.CRFieldValueType")]
			get;
		}

		[DispId(163)]
		short NumberOfBytes {
			[DispId(163)]
			get;
		}

		[DispId(-800)]
		string Name {
			[DispId(-800)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// Value, PreviousValue and NextValue come back as VARIANTs, so their runtime type is
		/// whatever the component supplies.
		/// </summary>
		[DispId(121)]
		object Value {
			[DispId(121)]
			[return: MarshalAs(UnmanagedType.Struct)]
			get;
		}

		[DispId(100)]
		Report Parent {
			[DispId(100)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(290)]
		object PreviousValue {
			[DispId(290)]
			[return: MarshalAs(UnmanagedType.Struct)]
			get;
		}

		[DispId(291)]
		object NextValue {
			[DispId(291)]
			[return: MarshalAs(UnmanagedType.Struct)]
			get;
		}
	}
}
