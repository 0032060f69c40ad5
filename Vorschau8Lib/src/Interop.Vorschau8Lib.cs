/*
 * Declares managed wrappers for a COM control that is reached through dispatch ids: a creatable
 * coclass, an IDispatch interface with the same members, an event sink class and an event
 * provider. Calls on Vorschau8Class are routed by the runtime to the COM object and chosen by
 * DispId, not by name or position. The provider's constructor stores only the connection point
 * container. Init then fills the connection point for the event interface and a fresh sink list.
 * Warning 1591 is silenced to the end so the public members without XML docs build cleanly.
 */
#pragma warning disable 1591

namespace Vorschau8Lib
{
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    
    
    /// <include file='doc\ControlEvents.uex' path='docs/doc[@for="_DVorschau8Events_SinkHelper"]/*' />
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _DVorschau8Events_SinkHelper : _DVorschau8Events
    {
        /// <summary>
        /// Public and starting at 0, so any code holding a sink may read or replace the value.
        /// </summary>
        public int m_dwCookie = 0;

        /// <summary>
        /// Internal, so only code in this assembly can create sink instances.
        /// </summary>
        internal _DVorschau8Events_SinkHelper()
        {
        }
    }
    
    
    /// <include file='doc\ControlEvents.uex' path='docs/doc[@for="_DVorschau8Events_EventProvider"]/*' />
    sealed partial class _DVorschau8Events_EventProvider : _DVorschau8Events_Event, IDisposable
    {
        // Methods
        /// <include file='doc\ControlEvents.uex' path='docs/doc[@for="_DVorschau8Events_EventProvider._DVorschau8Events_EventProvider"]/*' />
        public _DVorschau8Events_EventProvider(object obj)
        {
            // The cast throws InvalidCastException when obj does not implement
            // IConnectionPointContainer, so a wrong object fails here and not later in Init.
            m_ConnectionPointContainer = (IConnectionPointContainer)obj;
        }
        
        /// <include file='doc\ControlEvents.uex' path='docs/doc[@for="_DVorschau8Events_EventProvider.Init"]/*' />
        void Init()
        {
            IConnectionPoint pCP = null;
            // Identifies the outgoing interface whose connection point is looked up.
            Guid guid = new Guid("{9116A7FA-428C-4B75-996B-754B6D509CCF}");
            // Through COM interop, a failing HRESULT here, for example when the container has no
            // such connection point, surfaces as an exception and leaves the fields below
            // unchanged.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref guid, out pCP);
            this.m_ConnectionPoint = pCP;
            // Each call replaces the list, so sinks recorded before a second Init are no longer
            // referenced here.
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <include file='doc\ControlEvents.uex' path='docs/doc[@for="_DVorschau8Events_EventProvider.Dispose"]/*' />
        public void Dispose()
        {
            // MethodInfo.Invoke on a virtual method dispatches to the most derived override, so
            // this runs this instance's finalizer logic synchronously.
            typeof(object).GetMethod("Finalize", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(this, null);
            // Stops the garbage collector from running the same finalizer again after Dispose.
            GC.SuppressFinalize(this);
        }
        // Instance fields
        IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Untyped ArrayList, so readers must cast its items back to their sink type.
        /// </summary>
        System.Collections.ArrayList m_aEventSinkHelpers;
        IConnectionPoint m_ConnectionPoint;
    }
    
    /// <include file='doc\Vorschau8.uex' path='docs/doc[@for="Vorschau8Class"]/*' />
    [ComImport()]
    [Guid("87E37872-7ED1-4CEB-AFDA-726D9235829A")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces(typeof(_DVorschau8Events))]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class Vorschau8Class : _DVorschau8, Vorschau8, _DVorschau8Events_Event
    {

        // Methods
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern void EnableAutoRotate(int enable);

        /// <summary>
        /// The DispId, not the method name, selects the member on the COM object. Changing 4 to
        /// another number would send the call to a different member.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(4)]
        public virtual extern void EnableRotateCamera(int enable);

        /// <summary>
        /// An int rather than a bool is passed to the control.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(5)]
        public virtual extern void EnableCustomTransform(int enable);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(6)]
        public virtual extern void SetRotateX(float rotData);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(7)]
        public virtual extern void SetRotateZ(float rotData);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(8)]
        public virtual extern void SetDistanceY(float Data);

        /// <summary>
        /// PreserveSig keeps the declared float as the native return value instead of rewriting the
        /// signature around an HRESULT.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(9)]
        public virtual extern float GetDistanceY();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(10)]
        public virtual extern void EnableGeschwindigkeit(int enable);

        /// <summary>
        /// The ref parameters pass addresses, so the control can write back Name, MinParam and
        /// MaxParam. The int result comes back unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(11)]
        public virtual extern int GetAxisInfo(int iAxis, ref sbyte Name, ref float MinParam, ref float MaxParam);

        /// <summary>
        /// The int result is returned as-is, with no translation into an exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(12)]
        public virtual extern int SetAxis(int iAxis, float Param);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(13)]
        public virtual extern void SetRotateY(float rotData);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(14)]
        public virtual extern int GetModelInfo();

        /// <summary>
        /// -552 is the standard dispatch id for a control's About box.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(-552)]
        public virtual extern void AboutBox();
    }
    
    /// <summary>
    /// The interface is dispatch-only, so calls go through IDispatch::Invoke. Member order does not
    /// matter here, but each DispId must match the control's.
    /// </summary>
    [ComImport()]
    [Guid("7A01FAFB-364F-49D2-A3FD-94F598440A88")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface _DVorschau8
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(3)]
        void EnableAutoRotate(int enable);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(4)]
        void EnableRotateCamera(int enable);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(5)]
        void EnableCustomTransform(int enable);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(6)]
        void SetRotateX(float rotData);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(7)]
        void SetRotateZ(float rotData);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(8)]
        void SetDistanceY(float Data);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(9)]
        float GetDistanceY();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(10)]
        void EnableGeschwindigkeit(int enable);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(11)]
        int GetAxisInfo(int iAxis, ref sbyte Name, ref float MinParam, ref float MaxParam);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(12)]
        int SetAxis(int iAxis, float Param);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(13)]
        void SetRotateY(float rotData);

        /// <summary>
        /// Both GetModelInfo and the matching class member use DispId 14, and they must stay equal
        /// so both paths reach the same member.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(14)]
        int GetModelInfo();

        /// <summary>
        /// Uses the same standard About box id as the class member.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(-552)]
        void AboutBox();
    }
}

#pragma warning restore 1591
