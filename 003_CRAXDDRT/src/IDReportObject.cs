/*
 * Declares a COM interop interface for driving a single placed report object from managed designer
 * code. It reads the object's rectangles, moves and resizes it across sections, draws it to a
 * device context, opens formatting through a window handle, and adjusts font, alignment and
 * stacking order. Calls are forwarded by vtable slot in declaration order, so members must stay in
 * this order.
 */
namespace CRAXDDRT
{
    using System.Runtime.CompilerServices;
    using stdole;
    using System;
    using System.Runtime.InteropServices;

    [ComImport, Guid("2B78E403-E7D0-49BF-8F16-CFD6324DB307"), InterfaceType(ComInterfaceType.InterfaceIsDual), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FOleAutomation)]
    public interface IDReportObject
    {
        /// <summary>
        /// Each rectangle edge comes back as its own out int, so a caller declares four variables
        /// and receives all of them from one native call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void getFullRect(out int pLeft, out int pTop, out int pRight, out int pBottom);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void getContentRect(out int pLeft, out int pTop, out int pRight, out int pBottom);
        /// <summary>
        /// A second Section plus an end point accompany the four bounds, so the object can end in a
        /// section other than its start. The section crosses as a COM interface pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void changeObjectBounds([In] int Left, [In] int Top, [In] int Right, [In] int Bottom, [In, MarshalAs(UnmanagedType.Interface)] Section pEndSection, [In] int endX, [In] int endY);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void formatObject([ComAliasName("stdole.OLE_HANDLE"), In] int hWnd);
        /// <summary>
        /// The device-context handle is passed as a 32-bit int under the OLE_HANDLE alias,
        /// alongside the short pair num and den and an x and y offset.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void drawObject([ComAliasName("stdole.OLE_HANDLE"), In] int hDC, [In] short num, [In] short den, [In] int xOffset, [In] int yOffset);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void moveObject([In, MarshalAs(UnmanagedType.Interface)] Section pNewSection, [In] int newXOffset, [In] int newYOffset, [In, MarshalAs(UnmanagedType.Interface)] Section pNewEndSection, [In] int newXEndOffset, [In] int newYEndOffset);
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool canMove();
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool canResize();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void setLineBoxWidth([In] int Width);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void setLineBoxHeight([In] int Height);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void setLineBoxTop([In] int Top);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void formatChart([ComAliasName("stdole.OLE_HANDLE"), In] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void formatCrossTab([ComAliasName("stdole.OLE_HANDLE"), In] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void formatSubreport([ComAliasName("stdole.OLE_HANDLE"), In] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        CRAlignment getAlignment();
        /// <summary>
        /// The font crosses as stdole's IFontDisp, and the returned pointer is wrapped so the
        /// caller works with it through that interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IFontDisp")]
        IFontDisp getFont();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void setAlignment([In] CRAlignment alignment);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void setFont([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IFontDisp")] IFontDisp pDispFont);
        /// <summary>
        /// This query takes the same CRObjectMoveDirection argument as moveObjectOrder below, so
        /// one value can be checked and then applied.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool canMoveObjectOrder([In] CRObjectMoveDirection direction);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void moveObjectOrder([In] CRObjectMoveDirection direction);
        [MethodImpl(MethodImplOptions.InternalCall)]
        int getObjectBaseline();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void copyToClipboard();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string getToolTipText();
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool isConnectedToRepository();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void disconnectRepository();
    }
}
