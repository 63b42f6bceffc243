/*
 * Image placement: None is 0, and seven top, center and bottom positions use 1 to 7.
 */
namespace TiffToPdfLib
{
    [System.Runtime.InteropServices.GuidAttribute("378A3599-8A88-423C-BDF3-28DBD9DD0C65")]
    public enum ImageAlign
    {
        None = 0,
        Top = 1,
        TopLeft = 2,
        TopRight = 3,
        Center = 4,
        Bottom = 5,
        BottomLeft = 6,
        BottomRight = 7,
    }
}
