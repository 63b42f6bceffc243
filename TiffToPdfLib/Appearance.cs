/*
 * Chooses a flat (0) or three-dimensional (1) look for COM callers.
 */
namespace TiffToPdfLib
{
    [System.Runtime.InteropServices.GuidAttribute("604D67AB-06D2-44D4-801C-BE27C05689D8")]
    public enum Appearance
    {
        Flat = 0,
        Style3D = 1,
    }
}
