/*
 * Background fill choice for COM callers: Solid is 0, followed by 53 named patterns numbered 1 to
 * 53 with no gaps.
 */
namespace TiffToPdfLib
{
    /// <summary>
    /// The Guid is the enum's identity in the COM type library and has to stay fixed for existing
    /// COM clients.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("81210982-FA22-40A9-BEE7-51B5AB5AC62B")]
    public enum BackStyle
    {
        /// <summary>
        /// Only 0 to 53 have names. For example, 13 selects Dot50Percent, and renumbering a member
        /// changes what existing numbers select.
        /// </summary>
        Solid = 0,
        Horizontal = 1,
        Vertical = 2,
        ForwardDiagonal = 3,
        BackwardDiagonal = 4,
        Cross = 5,
        DiagonalCross = 6,
        /// <summary>
        /// The twelve Dot members take values 7 to 18 in rising percentage order.
        /// </summary>
        Dot05Percent = 7,
        Dot10Percent = 8,
        Dot20Percent = 9,
        Dot25Percent = 10,
        Dot30Percent = 11,
        Dot40Percent = 12,
        Dot50Percent = 13,
        Dot60Percent = 14,
        Dot70Percent = 15,
        Dot75Percent = 16,
        Dot80Percent = 17,
        Dot90Percent = 18,
        LightDownwardDiagonal = 19,
        LightUpwardDiagonal = 20,
        DarkDownwardDiagonal = 21,
        DarkUpwardDiagonal = 22,
        WideDownwardDiagonal = 23,
        WideUpwardDiagonal = 24,
        LightVertical = 25,
        LightHorizontal = 26,
        NarrowVertical = 27,
        NarrowHorizontal = 28,
        DarkVertical = 29,
        DarkHorizontal = 30,
        DashedDownwardDiagonal = 31,
        DashedUpwardDiagonal = 32,
        DashedHorizontal = 33,
        DashedVertical = 34,
        SmallConfetti = 35,
        LargeConfetti = 36,
        ZigZag = 37,
        Wave = 38,
        DiagonalBrick = 39,
        HorizontalBrick = 40,
        Weave = 41,
        Plaid = 42,
        Divot = 43,
        DottedGrid = 44,
        DottedDiamond = 45,
        Shingle = 46,
        Trellis = 47,
        Sphere = 48,
        SmallGrid = 49,
        SmallCheckerBoard = 50,
        LargeCheckerBoard = 51,
        OutlinedDiamond = 52,
        SolidDiamond = 53,
    }
}
