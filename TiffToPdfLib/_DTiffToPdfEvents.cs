namespace TiffToPdfLib
{
    /// <summary>
    /// The control's source interface. It declares no events, so a sink implementing it receives
    /// no calls; the GUID is the one _DTiffToPdfEvents_EventProvider looks up.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.GuidAttribute("7AA4AB49-CEDD-497A-829E-A0595D1FA8E0")]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface _DTiffToPdfEvents
    {
    }
}
