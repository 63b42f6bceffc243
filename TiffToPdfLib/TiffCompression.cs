/*
 * Compression choice numbered 0 to 4, with LZW first and CompressionNone last, as COM integers.
 */
namespace TiffToPdfLib
{
    [System.Runtime.InteropServices.GuidAttribute("03D3C1A9-E44C-4ABC-886D-7C17C26F1ED4")]
    public enum TiffCompression
    {
        CompressionLZW = 0,
        CompressionCCITT3 = 1,
        CompressionCCITT4 = 2,
        CompressionRle = 3,
        CompressionNone = 4,
    }
}
