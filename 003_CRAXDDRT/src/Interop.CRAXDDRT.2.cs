/*
 * Declares managed views of COM types so .NET code can call report-engine objects through COM
 * interop. Classes marked ComImport stand for coclasses, and the interfaces describe their dual
 * vtable and IDispatch contracts. No member has a managed body: the runtime sends every extern
 * InternalCall member to the underlying COM object, converting BSTRs to strings, VARIANTs to
 * object and interface pointers to the declared types. Collections expose a DISPID_NEWENUM (-4)
 * enumerator wrapped as an IEnumerator. Parameterized COM properties appear as paired get_/set_
 * methods that share one DispId.
 */
namespace CRAXDDRT
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ClassInterfaceType.None means no extra class interface is generated, so callers reach
    /// members through the listed interfaces; the Guid is the CLSID the runtime activates if the
    /// class is constructed with new.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("BF69EA46-4B4C-4729-A202-F1E9FF705816")]
    public class FormulaFieldDefinitionClass : IFormulaFieldDefinition, FormulaFieldDefinition, IDFormulaFieldDefinition, IFieldDefinition
    {
        /// <summary>
        /// Only a getter is declared, so the formula text cannot be changed through this property.
        /// </summary>
        public virtual extern string Text { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// Check returns nothing directly and reports its result through two out parameters: a
        /// bool, and an error string marshaled back from a BSTR.
        /// </summary>
        [DispId(0x160), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Check(out bool pBool, [MarshalAs(UnmanagedType.BStr)] out string ppErrorString);
        /// <summary>
        /// ComAliasName stdole.OLE_HANDLE keeps the type-library meaning of the parameter while it
        /// travels as a 32-bit int, so the handle passed must fit in an int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void editFormula([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void deleteFormula();
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void renameFormula([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        /// <summary>
        /// The IFieldDefinition members are explicit implementations, so they are reachable only
        /// after casting the object to IFieldDefinition; the class's public surface shows just the
        /// formula-specific members.
        /// </summary>
        extern CRFieldKind IFieldDefinition.Kind { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        [ComAliasName("CRAXDDRT.CRFieldValueType")]
        extern CRFieldValueType IFieldDefinition.ValueType { [return: ComAliasName("CRAXDDRT.CRFieldValueType")] [MethodImpl(MethodImplOptions.InternalCall)] get; }
        extern short IFieldDefinition.NumberOfBytes { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        extern string IFieldDefinition.Name { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// UnmanagedType.Struct marks a VARIANT, so the value arrives boxed as object with a
        /// runtime type set by the variant type; callers should check or convert it rather than
        /// cast blindly.
        /// </summary>
        extern object IFieldDefinition.Value { [return: MarshalAs(UnmanagedType.Struct)] [MethodImpl(MethodImplOptions.InternalCall)] get; }
        extern Report IFieldDefinition.Parent { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall)] get; }
        extern object IFieldDefinition.PreviousValue { [return: MarshalAs(UnmanagedType.Struct)] [MethodImpl(MethodImplOptions.InternalCall)] get; }
        extern object IFieldDefinition.NextValue { [return: MarshalAs(UnmanagedType.Struct)] [MethodImpl(MethodImplOptions.InternalCall)] get; }
    }

    /// <summary>
    /// Add, Delete and GetItemByName all go to the COM collection, and enumeration goes through the
    /// IEnumerable implementation below.
    /// </summary>
    [ComImport, Guid("53EAAA68-6F69-470A-997D-427F2CA6FC3D"), ClassInterface(ClassInterfaceType.None)]
    public class FormulaFieldDefinitionsClass : IFormulaFieldDefinitions, FormulaFieldDefinitions, System.Collections.IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard DISPID_NEWENUM; the custom marshaler wraps the returned
        /// IEnumVARIANT in an IEnumerator so foreach works over the collection.
        /// </summary>
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        /// <summary>
        /// DispId 230 is also used by ICrossTabGroups.Add, so late-bound calls by id resolve alike
        /// on both collections; this one takes a name and formula text as BSTRs and returns the new
        /// item's interface.
        /// </summary>
        [DispId(230), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern FormulaFieldDefinition Add([MarshalAs(UnmanagedType.BStr), In] string FormulaName, [MarshalAs(UnmanagedType.BStr), In] string Text);
        /// <summary>
        /// The index is a VARIANT, unlike ICrossTabGroups.Delete, which takes an int; the COM side
        /// decides which values it accepts, and a failing HRESULT is raised as an exception from
        /// the call.
        /// </summary>
        [DispId(0x179), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Delete([In, MarshalAs(UnmanagedType.Struct)] object index);
        [DispId(750), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern FormulaFieldDefinition GetItemByName([MarshalAs(UnmanagedType.BStr), In] string Name);
    }

    /// <summary>
    /// The get_/set_ pairs below are the getters and setters of parameterized COM properties; C#
    /// cannot declare such properties outside indexers, so each accessor is a separate method with
    /// the same DispId.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("1774E51C-B010-48D1-83B0-F363A7D820B6")]
    public class GraphObjectClass : IGraphObject, GraphObject, IDGraphObject
    {
        /// <summary>
        /// 722 is 0x2d2, the DispId that IArea and ICrossTabGroup also use for SpecifiedGroups;
        /// only this version takes an int index in both accessors.
        /// </summary>
        [DispId(722), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_SpecifiedGroups([In] int index);
        /// <summary>
        /// The setter takes the index first and the new value second, as a VARIANT passed by value,
        /// whereas the IArea and ICrossTabGroup setters pass it by ref.
        /// </summary>
        [DispId(722), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void set_SpecifiedGroups([In] int index, [MarshalAs(UnmanagedType.Struct), In] object pSpecifedGroupArray);
        /// <summary>
        /// Both accessors use DispId 760; the formula selector goes in as a VARIANT and the formula
        /// comes back as a BSTR.
        /// </summary>
        [DispId(760), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ConditionFormula([MarshalAs(UnmanagedType.Struct), In] object FormulaType);
        [DispId(760), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void set_ConditionFormula([MarshalAs(UnmanagedType.Struct), In] object FormulaType, [In, MarshalAs(UnmanagedType.BStr)] string pVal);
        /// <summary>
        /// These five methods share one shape: a window handle in as OLE_HANDLE, nothing returned
        /// and no DispId given here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void changeAmigoChartType([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void changeAmigoChartOptions([ComAliasName("stdole.OLE_HANDLE"), In] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void changeAmigoChartGrid([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void changeAmigoChartViewingAngle([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void changeAmigoChartTitle([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool is3DChart();
    }

    /// <summary>
    /// Follows the same pattern as FormulaFieldDefinitionClass: one public read-only member, plus
    /// the shared IFieldDefinition members implemented explicitly.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("CE7F6202-C1F7-43B6-9E57-294114F4995F")]
    public class GroupNameFieldDefinitionClass : IGroupNameFieldDefinition, GroupNameFieldDefinition, IFieldDefinition
    {
        /// <summary>
        /// Only a getter is declared, so the condition formula is readable but cannot be set
        /// through this wrapper.
        /// </summary>
        public virtual extern string GroupNameConditionFormula { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall)] get; }
        extern CRFieldKind IFieldDefinition.Kind { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        [ComAliasName("CRAXDDRT.CRFieldValueType")]
        extern CRFieldValueType IFieldDefinition.ValueType { [MethodImpl(MethodImplOptions.InternalCall)] [return: ComAliasName("CRAXDDRT.CRFieldValueType")] get; }
        extern short IFieldDefinition.NumberOfBytes { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        extern string IFieldDefinition.Name { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall)] get; }
        extern object IFieldDefinition.Value { [return: MarshalAs(UnmanagedType.Struct)] [MethodImpl(MethodImplOptions.InternalCall)] get; }
        extern Report IFieldDefinition.Parent { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall)] get; }
        extern object IFieldDefinition.PreviousValue { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Struct)] get; }
        extern object IFieldDefinition.NextValue { [return: MarshalAs(UnmanagedType.Struct)] [MethodImpl(MethodImplOptions.InternalCall)] get; }
    }

    /// <summary>
    /// Only enumeration is exposed; this collection declares no Add, Delete or lookup members.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("0EE64A1F-74A4-4D79-8260-A262A3CA16C5")]
    public class GroupNameFieldDefinitionsClass : IGroupNameFieldDefinitions, GroupNameFieldDefinitions, System.Collections.IEnumerable
    {
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }

    /// <summary>
    /// FDual lets callers use the interface through its vtable or through IDispatch by the DispIds
    /// given. FHidden hides it from type browsers, and FNonExtensible limits IDispatch to the
    /// members in the type library.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("AF376830-6120-4E28-96DD-63FD2DC27B7A")]
    public interface IApplication
    {
        /// <summary>
        /// OpenMethod is an optional VARIANT; when a C# caller omits it, a missing-parameter value
        /// is sent so the COM side applies its own default.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x120)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Report OpenReport([In, MarshalAs(UnmanagedType.BStr)] string pFileName, [In, Optional, MarshalAs(UnmanagedType.Struct)] object OpenMethod);
        [DispId(0x131), MethodImpl(MethodImplOptions.InternalCall)]
        bool CanClose();
        /// <summary>
        /// Only the DLL and server names are required, while the database name, user ID and
        /// password are optional VARIANTs; LogOffServer below takes the same five parameters in the
        /// same order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xe4)]
        void LogOnServer([In, MarshalAs(UnmanagedType.BStr)] string pDllName, [MarshalAs(UnmanagedType.BStr), In] string pServerName, [Optional, MarshalAs(UnmanagedType.Struct), In] object pDatabaseName, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pUserID, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pPassword);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xe5)]
        void LogOffServer([MarshalAs(UnmanagedType.BStr), In] string pDllName, [MarshalAs(UnmanagedType.BStr), In] string pServerName, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pDatabaseName, [MarshalAs(UnmanagedType.Struct), In, Optional] object pUserID, [Optional, MarshalAs(UnmanagedType.Struct), In] object pPassword);
        /// <summary>
        /// TypeLibFunc FHidden hides this method from type browsers but leaves it callable; the
        /// same flag marks LogOnServerWithPrivateInfo, GetLicenseStatus and SetLicenseKeycode.
        /// </summary>
        [DispId(0x158), TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall)]
        void SetMorePrintEngineErrorMessages([In] bool bl);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x159)]
        void SetMatchLogOnInfo([In] bool bl);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1cd)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Report NewReport();
        [DispId(0x1d6), MethodImpl(MethodImplOptions.InternalCall)]
        short GetVersion();
        /// <summary>
        /// Adds two optional VARIANTs, pServerType and pConnectionString, after the password, so
        /// the first five positions match LogOnServer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x221)]
        void LogOnServerEx([MarshalAs(UnmanagedType.BStr), In] string pDllName, [MarshalAs(UnmanagedType.BStr), In] string pServerName, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pDatabaseName, [Optional, MarshalAs(UnmanagedType.Struct), In] object pUserID, [MarshalAs(UnmanagedType.Struct), In, Optional] object pPassword, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pServerType, [Optional, MarshalAs(UnmanagedType.Struct), In] object pConnectionString);
        [DispId(0x2d5), MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void LogOnServerWithPrivateInfo([In, MarshalAs(UnmanagedType.BStr)] string pDllName, [MarshalAs(UnmanagedType.Struct), In] object privateInfo);
        /// <summary>
        /// Returns a bool and also fills two VARIANT out parameters, which arrive as boxed objects
        /// whose types are set by the COM side.
        /// </summary>
        [DispId(0x2dd), MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        bool GetLicenseStatus([MarshalAs(UnmanagedType.Struct)] out object pMaxLicenseNumber, [MarshalAs(UnmanagedType.Struct)] out object pLicenseUsed);
        [TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall), DispId(0x316)]
        void SetLicenseKeycode([In, MarshalAs(UnmanagedType.BStr)] string pKeycode);
        [DispId(900), MethodImpl(MethodImplOptions.InternalCall)]
        void RunReportWizard([In, MarshalAs(UnmanagedType.Interface)] Report pReport, [In, MarshalAs(UnmanagedType.Struct)] object dataSource);
    }

    /// <summary>
    /// SpecifiedGroups here uses DispId 0x2d2 (722), as in ICrossTabGroup and GraphObjectClass, but
    /// with no index parameter.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("AF376805-6120-4E28-96DD-63FD2DC27B7A")]
    public interface IArea
    {
        [DispId(0x2c0), MethodImpl(MethodImplOptions.InternalCall)]
        void SetParentIDField([MarshalAs(UnmanagedType.Struct), In] object ParentIDField);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x2c1)]
        void SetInstanceIDField([MarshalAs(UnmanagedType.Struct), In] object InstanceIDField);
        [DispId(0x2d2), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_SpecifiedGroups();
        /// <summary>
        /// The setter passes the VARIANT by ref, so a C# caller must supply a variable rather than
        /// a literal or an expression.
        /// </summary>
        [DispId(0x2d2), MethodImpl(MethodImplOptions.InternalCall)]
        void set_SpecifiedGroups([In, MarshalAs(UnmanagedType.Struct)] ref object pSpecifedGroupArray);
    }

    /// <summary>
    /// GetEnumerator is redeclared with new so calls reach the COM DISPID_NEWENUM member with the
    /// enumerator marshaler, not the unattributed IEnumerable declaration.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("AF376803-6120-4E28-96DD-63FD2DC27B7A")]
    public interface IAreas : System.Collections.IEnumerable
    {
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
    }

    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("AF376826-6120-4E28-96DD-63FD2DC27B7A")]
    public interface ICROleObject
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1db)]
        void SetOleLocation([In, MarshalAs(UnmanagedType.BStr)] string pLocation);
        [DispId(0x2f9), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetLinkSource();
    }

    /// <summary>
    /// Unlike IApplication and IArea, this interface lacks FNonExtensible, so its IDispatch
    /// implementation is not limited to the members listed in the type library.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), Guid("AF376850-6120-4E28-96DD-63FD2DC27B7A")]
    public interface ICrossTabGroup
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x23c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IFieldDefinition get_Field();
        /// <summary>
        /// The getter returns an IFieldDefinition, but the setter takes a VARIANT, so any object
        /// can be passed and the COM side decides whether it accepts it.
        /// </summary>
        [DispId(0x23c), MethodImpl(MethodImplOptions.InternalCall)]
        void set_Field([MarshalAs(UnmanagedType.Struct), In] object ppField);
        [DispId(0x2d2), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_SpecifiedGroups();
        [DispId(0x2d2), MethodImpl(MethodImplOptions.InternalCall)]
        void set_SpecifiedGroups([MarshalAs(UnmanagedType.Struct), In] ref object pSpecifedGroupArray);
    }

    /// <summary>
    /// This interface also lacks FNonExtensible; unlike FormulaFieldDefinitionsClass, Add takes a
    /// field VARIANT and Delete takes a plain int index.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), Guid("AF37684F-6120-4E28-96DD-63FD2DC27B7A")]
    public interface ICrossTabGroups : System.Collections.IEnumerable
    {
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
        /// <summary>
        /// The field goes in as a VARIANT, as with set_Field on ICrossTabGroup, and the new group
        /// comes back as the CrossTabGroup interface.
        /// </summary>
        [DispId(230), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        CrossTabGroup Add([In, MarshalAs(UnmanagedType.Struct)] object Field);
        /// <summary>
        /// DispId 0x179 (377) matches FormulaFieldDefinitionsClass.Delete, yet here the index is a
        /// plain int rather than a VARIANT, so only numeric positions can be passed.
        /// </summary>
        [DispId(0x179), MethodImpl(MethodImplOptions.InternalCall)]
        void Delete([In] int index);
    }
}
