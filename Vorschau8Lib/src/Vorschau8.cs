namespace Vorschau8Lib
{
    using System.Runtime.InteropServices;

    /// <summary>The coclass interface of the preview control: its methods and its events.</summary>
    [ComImport()]
    [Guid("7A01FAFB-364F-49D2-A3FD-94F598440A88")]
    [CoClass(typeof(Vorschau8Class))]
    public interface Vorschau8 : _DVorschau8, _DVorschau8Events_Event
    {
    }

    /// <summary>The source (event) dispinterface of the preview control; it declares no events.</summary>
    [ComImport()]
    [Guid("9116A7FA-428C-4B75-996B-754B6D509CCF")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    public interface _DVorschau8Events
    {
    }

    /// <summary>The .NET event interface of _DVorschau8Events.</summary>
    [ComVisible(false)]
    [ComEventInterface(typeof(_DVorschau8Events), typeof(_DVorschau8Events_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _DVorschau8Events_Event
    {
    }
}
