namespace SCRIBBLELib
{
    using System.Security;


    /// <summary>
    /// Constants declared from enum MOUSE_TRACKMODE
    /// </summary>
    public enum MOUSE_TRACKMODE
    {

        /// <summary>
        /// These numbers cross the COM boundary as integers, so renumbering changes their meaning.
        /// </summary>
        DefaultMode = 0,
        SelectionRectMode = 1,
        NoSelectionRectMode = 2,
        NormalMode = 3,
        LeftPanOnly = 4,
    }

    /// <summary>
    /// Constants declared from enum ROTATE_TYPE
    /// </summary>
    public enum ROTATE_TYPE
    {

        /// <summary>
        /// Values follow flipGroup * 4 + quarterTurns, with groups none, X and Y: MRotate270FlipX
        /// is 4 + 3 = 7.
        /// </summary>
        NoRotate = 0,
        MRotate90FlipNone = 1,
        MRotate180FlipNone = 2,
        MRotate270FlipNone = 3,
        MRotateNoneFlipX = 4,
        MRotate90FlipX = 5,
        MRotate180FlipX = 6,
        MRotate270FlipX = 7,
        MRotateNoneFlipY = 8,
        MRotate90FlipY = 9,
        MRotate180FlipY = 10,
        MRotate270FlipY = 11,
    }

    /// <summary>
    /// Constants declared from enum TIF_COMPRESSION
    /// </summary>
    public enum TIF_COMPRESSION
    {

        /// <summary>
        /// Zero is LZW, so an unset or default TIF_COMPRESSION means LZW, not uncompressed.
        /// CompressionNone is 4.
        /// </summary>
        CompressionLZW = 0,
        CompressionCCITT3 = 1,
        CompressionCCITT4 = 2,
        CompressionPackbits = 3,
        CompressionNone = 4,
    }
}
