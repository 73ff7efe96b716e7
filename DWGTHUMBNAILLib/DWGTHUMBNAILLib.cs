/*
 * Gives .NET code a typed view of a COM thumbnail control for DWG files, reached by dispatch
 * calls. The creatable class forwards refresh, about-box and file-name calls to the native object,
 * and exposes the control's click and double-click notifications as .NET events. Incoming COM
 * event calls land on the sink helper, which passes each one to whichever delegate is stored in
 * its matching field.
 */
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DWGTHUMBNAILLib
{
	// Delegates to be used as typesafe callbacks

	[ComVisible(false)]
	public delegate void _DDwgThumbnailEvents_ClickEventHandler();

	[ComVisible(false)]
	public delegate void _DDwgThumbnailEvents_DblClickEventHandler();

	// Wrapper class implementing "_DDwgThumbnailEvents" events

	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ClassInterface(ClassInterfaceType.None)]
    public sealed class _DDwgThumbnailEvents_SinkHelper : _DDwgThumbnailEvents
    {
        public int m_dwCookie;
        public _DDwgThumbnailEvents_ClickEventHandler m_ClickDelegate;
        public _DDwgThumbnailEvents_DblClickEventHandler m_DblClickDelegate;
        /// <summary>
        /// Called when the control fires its click event; the null check drops the event when no
        /// handler is attached instead of throwing.
        /// </summary>
        public void Click()
        {
            if (m_ClickDelegate != null) 
				m_ClickDelegate();
        }

        public void DblClick()
        {
            if (m_DblClickDelegate != null) 
				m_DblClickDelegate();
        }

        /// <summary>
        /// Internal, so only this assembly creates sinks; all fields start cleared, so no handler
        /// runs until a delegate is assigned.
        /// </summary>
        internal _DDwgThumbnailEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_ClickDelegate = null;
            m_DblClickDelegate = null;
        }
    }

	// Interface definition for "_DDwgThumbnailEvents"
    [Guid("037AD39E-8B20-46B2-9E61-8EF06A0AEC8F")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    public interface _DDwgThumbnailEvents
    {
        /// <summary>
        /// -600 and -601 are the standard OLE dispatch ids for click and double-click, so the
        /// control raises these events by number, not by name.
        /// </summary>
        [DispId(-600)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Click();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(-601)]
        void DblClick();
    }

	// Events interface for "_DDwgThumbnailEvents"
	[ComVisible(false)]
	public interface _DDwgThumbnailEvents_Event
	{
		/// <summary>
		/// Lets callers subscribe with typed delegates instead of implementing the dispatch event
		/// interface themselves.
		/// </summary>
		event _DDwgThumbnailEvents_ClickEventHandler Click;
		event _DDwgThumbnailEvents_DblClickEventHandler DblClick;
	}

	// Interface definition for "_DDwgThumbnail"
    [DefaultMember("DwgFileName")]
    [Guid("5CFA7BB7-1A93-45A6-93B0-F0A057272332")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    public interface _DDwgThumbnail
    {
        /// <summary>
        /// -550 and -552 are the standard dispatch ids for Refresh and AboutBox.
        /// </summary>
        [DispId(-550)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Refresh();

        [DispId(-552)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AboutBox();

        /// <summary>
        /// Dispatch id 0 is the default value, matching DefaultMember, so a bare reference to the
        /// object reads or writes the file name.
        /// </summary>
        [DispId(0)]
        string DwgFileName { get; set; }
    }

	// CoClass interface for "DwgThumbnail"
    [Guid("5CFA7BB7-1A93-45A6-93B0-F0A057272332")]
    [CoClass(typeof(DwgThumbnailClass))]
    [ComImport]
    public interface DwgThumbnail : _DDwgThumbnail, _DDwgThumbnailEvents_Event
    {
    }

    /// <summary>
    /// ComSourceInterfaces names the event source as a null-separated list ended by a double null;
    /// here it holds one interface.
    /// </summary>
    [DefaultMember("DwgFileName")]
    [Guid("E77DB0EC-296F-4E26-9FB4-237246E6EB4D")]
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [ComSourceInterfaces("DWGTHUMBNAILLib._DDwgThumbnailEvents\0\0")]
    public class DwgThumbnailClass : _DDwgThumbnail, DwgThumbnail, _DDwgThumbnailEvents_Event
    {
        /// <summary>
        /// extern with InternalCall means the runtime supplies the body, which forwards the call to
        /// the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-550)]
        public virtual extern void Refresh();
      
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
        public virtual extern void AboutBox(); 

        [DispId(0)]
        public virtual extern string DwgFileName { get; set; }

        /// <summary>
        /// Adding or removing a handler is runtime-supplied and ties the delegate to the control's
        /// event source.
        /// </summary>
        public virtual extern event _DDwgThumbnailEvents_ClickEventHandler Click;

        public virtual extern event _DDwgThumbnailEvents_DblClickEventHandler DblClick;
    }
}
