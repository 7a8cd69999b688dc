/*
 * Declares managed wrappers for COM coclasses: two enumerable collections and two field-definition
 * classes, each bound to a fixed GUID. Every member is extern with InternalCall, so the runtime
 * forwards each call to the wrapped COM object and no managed body or managed state exists. The
 * collections expose GetEnumerator under DISPID_NEWENUM (-4), which lets foreach walk the COM
 * enumerator. The field-definition classes implement IFieldDefinition explicitly, so its read-only
 * properties are reached only through that interface, while their setters and their edit, rename
 * and delete calls are public virtual members of the class.
 */
namespace CRAXDDRT {
    using System;
    
    
    /// <summary>
    /// ComImport plus this GUID makes new ReportObjectsClass() create the COM object registered
    /// under that class ID. ClassInterfaceType.None means no class interface is produced, so
    /// callers reach members through the listed interfaces.
    /// </summary>
    [System.Runtime.InteropServices.ComImport(), System.Runtime.InteropServices.GuidAttribute("B65347B9-E42B-42C4-BC44-DA0A73980FA1"), System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class ReportObjectsClass : IReportObjects, ReportObjects, System.Collections.IEnumerable {
        
        /// <summary>
        /// DispId -4 is the standard DISPID_NEWENUM. The EnumeratorToEnumVariantMarshaler wraps the
        /// IEnumVARIANT that the COM side returns as a managed IEnumerator, which is what makes
        /// foreach over the collection work. The marshaler is named by its full assembly identity,
        /// so that assembly must load at run time or enumeration fails.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }

    /// <summary>
    /// Four interfaces are implemented. The Set, edit, rename and delete members are public on the
    /// class, while the IFieldDefinition properties below are explicit and need a cast to that
    /// interface.
    /// </summary>
    [System.Runtime.InteropServices.ComImport(), System.Runtime.InteropServices.GuidAttribute("D0C8D882-AB38-4550-9333-A1B1E5DF01F4"), System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class RunningTotalFieldDefinitionClass : IRunningTotalFieldDefinition, RunningTotalFieldDefinition, IFieldDefinition, IDRunningTotalFieldDefinition {
        
        /// <summary>
        /// UnmanagedType.Struct marshals the object as a VARIANT, so any value convertible to a
        /// VARIANT can be passed, and In makes the conversion one-way, from caller to COM object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(700)]
        public virtual extern void SetSummarizedField([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object SummarizedField);
        
        /// <summary>
        /// Takes its argument as an In VARIANT in the same way as SetSummarizedField.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(701)]
        public virtual extern void SetSecondarySummarizedField([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object secondarySummariedField);
        
        /// <summary>
        /// Takes no argument, unlike SetEvaluateConditionField below, which passes a field as a
        /// VARIANT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(541)]
        public virtual extern void SetNoEvaluateCondition();
        
        /// <summary>
        /// Takes no argument, unlike SetResetConditionField below, which passes a field as a
        /// VARIANT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(542)]
        public virtual extern void SetNoResetCondition();
        
        /// <summary>
        /// The field is passed as an In VARIANT, like the summarized-field setters above.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(702)]
        public virtual extern void SetEvaluateConditionField([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object pEvaluateConditionField);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(703)]
        public virtual extern void SetResetConditionField([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object pResetConditionField);
        
        /// <summary>
        /// This is an explicit interface implementation, so Kind is readable only through an
        /// IFieldDefinition reference, for example ((IFieldDefinition)def).Kind; def.Kind does not
        /// compile.
        /// </summary>
        extern CRAXDDRT.CRFieldKind CRAXDDRT.IFieldDefinition.Kind {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// ComAliasName only records the type-library alias of the enum type. It does not change
        /// how the value is marshaled.
        /// </summary>
        [System.Runtime.InteropServices.ComAliasName("CRAXDDRT.CRFieldValueType")]
        extern CRAXDDRT.CRFieldValueType CRAXDDRT.IFieldDefinition.ValueType {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.ComAliasName("CRAXDDRT.CRFieldValueType")]
            get;
        }
        
        /// <summary>
        /// The byte count comes back as a 16-bit short, so its range is -32768 to 32767.
        /// </summary>
        extern short CRAXDDRT.IFieldDefinition.NumberOfBytes {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// The BSTR result is converted by the runtime into a managed string.
        /// </summary>
        extern string CRAXDDRT.IFieldDefinition.Name {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// Value, PreviousValue and NextValue each return a VARIANT unpacked into object, so
        /// callers must test the runtime type before casting. A VT_EMPTY variant arrives as null
        /// and a VT_NULL variant arrives as DBNull.Value.
        /// </summary>
        extern object CRAXDDRT.IFieldDefinition.Value {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
            get;
        }
        
        /// <summary>
        /// The parent report is returned as a COM interface pointer, wrapped by the runtime in a
        /// callable wrapper typed as Report.
        /// </summary>
        extern CRAXDDRT.Report CRAXDDRT.IFieldDefinition.Parent {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        extern object CRAXDDRT.IFieldDefinition.PreviousValue {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
            get;
        }
        
        extern object CRAXDDRT.IFieldDefinition.NextValue {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
            get;
        }
        
        /// <summary>
        /// hWnd is an OLE_HANDLE carried as a 32-bit int, so a window handle held as IntPtr has to
        /// be narrowed to int before it is passed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void editRunningTotalField([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        
        /// <summary>
        /// Takes a window handle as a 32-bit int, as editRunningTotalField does.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void renameRunningTotalField([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        
        /// <summary>
        /// Takes no window handle, unlike the edit and rename calls above.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void deleteRunningTotalField();
    }

    /// <summary>
    /// Enumerable collection wrapper. Besides foreach, it offers adding by name, deleting by an
    /// index VARIANT, and lookup by name.
    /// </summary>
    [System.Runtime.InteropServices.ComImport(), System.Runtime.InteropServices.GuidAttribute("4D3E7DC3-5810-49A1-BA2B-901272BC2D4F"), System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class RunningTotalFieldDefinitionsClass : IRunningTotalFieldDefinitions, RunningTotalFieldDefinitions, System.Collections.IEnumerable {
        
        /// <summary>
        /// Uses the same DISPID_NEWENUM and custom-marshaler pairing as ReportObjectsClass, so
        /// foreach yields whatever objects the COM enumerator hands out, typed as object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// The name goes in as a BSTR, and the new entry comes back as a
        /// RunningTotalFieldDefinition interface rather than as the concrete class.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(230)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern RunningTotalFieldDefinition Add([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string runningTotalName);
        
        /// <summary>
        /// index is marshaled as a VARIANT, so the managed signature accepts any object and does no
        /// check of its own. An unsuitable value only fails when the COM call runs.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(377)]
        public virtual extern void Delete([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object index);
        
        /// <summary>
        /// Looks an entry up by a BSTR name and returns it through the RunningTotalFieldDefinition
        /// interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(750)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern RunningTotalFieldDefinition GetItemByName([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name);
    }

    /// <summary>
    /// Field-definition wrapper with the same explicit IFieldDefinition members as
    /// RunningTotalFieldDefinitionClass, plus a read-only Text and a Check call.
    /// </summary>
    [System.Runtime.InteropServices.ComImport(), System.Runtime.InteropServices.GuidAttribute("27395A00-A1F8-4FBE-90F9-1C9C1FB8B876"), System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class SQLExpressionFieldDefinitionClass : ISQLExpressionFieldDefinition, SQLExpressionFieldDefinition, IFieldDefinition, IDSQLExpressionFieldDefinition {
        
        /// <summary>
        /// Only a getter is declared, so Text cannot be assigned through this class. Unlike the
        /// IFieldDefinition members, it is public on the class itself.
        /// </summary>
        public virtual extern string Text {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// Both results come back through out parameters, so a caller writes def.Check(out bool ok,
        /// out string error). The error text is converted from a BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(384)]
        public virtual extern void Check(out bool pBool, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string ppErrorString);
        
        /// <summary>
        /// Explicit like its counterpart on RunningTotalFieldDefinitionClass, so Kind and the
        /// properties after it need an IFieldDefinition cast.
        /// </summary>
        extern CRAXDDRT.CRFieldKind CRAXDDRT.IFieldDefinition.Kind {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        [System.Runtime.InteropServices.ComAliasName("CRAXDDRT.CRFieldValueType")]
        extern CRAXDDRT.CRFieldValueType CRAXDDRT.IFieldDefinition.ValueType {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.ComAliasName("CRAXDDRT.CRFieldValueType")]
            get;
        }
        
        extern short CRAXDDRT.IFieldDefinition.NumberOfBytes {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        extern string CRAXDDRT.IFieldDefinition.Name {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }
        
        extern object CRAXDDRT.IFieldDefinition.Value {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
            get;
        }
        
        /// <summary>
        /// Returns the parent report as a Report interface wrapper.
        /// </summary>
        extern CRAXDDRT.Report CRAXDDRT.IFieldDefinition.Parent {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        extern object CRAXDDRT.IFieldDefinition.PreviousValue {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
            get;
        }
        
        /// <summary>
        /// Returns a VARIANT unpacked into object, as Value and PreviousValue do, so the caller
        /// checks its type before use.
        /// </summary>
        extern object CRAXDDRT.IFieldDefinition.NextValue {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
            get;
        }
        
        /// <summary>
        /// hWnd is an OLE_HANDLE passed as a 32-bit int, so a window handle held as IntPtr has to
        /// be narrowed to int first.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void editSQLExpressionField([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void renameSQLExpressionField([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        
        /// <summary>
        /// Takes no window handle, unlike the edit and rename calls above.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void deleteSQLExpressionField();
    }
}
