namespace TiffToPdfLib
{
    /// <summary>
    /// The .NET event view of _DTiffToPdfEvents; the provider named here connects handlers to the
    /// control's connection point. With no events on the source interface it has no members.
    /// </summary>
    [System.Runtime.InteropServices.ComEventInterface(typeof(_DTiffToPdfEvents), typeof(_DTiffToPdfEvents_EventProvider))]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.ComVisible(false)]
    public interface _DTiffToPdfEvents_Event
    {
    }
}
