namespace TiffToPdfLib
{
    /// <summary>
    /// The coclass interface: it carries the GUID of the default interface _DTiffToPdf, and
    /// CoClass makes "new TiffToPdf()" create a TiffToPdfClass.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.GuidAttribute("49D1BCCA-98E3-4CFC-BB97-5BABE58E4F73")]
    [System.Runtime.InteropServices.CoClass(typeof(TiffToPdfClass))]
    public interface TiffToPdf : _DTiffToPdf, _DTiffToPdfEvents_Event
    {
    }
}
