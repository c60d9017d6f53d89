namespace csXImage
{
    // The enums the wrapper names. Nothing names a member of any of them, so they declare none;
    // their values are the control's integers, passed through unchanged.
    public enum TxColorFormat { }
    public enum TxGraphicsFormat { }
    public enum TxTwainFileFormat { }
    public enum TxTwainUnits { }
    public enum TxPixelType { }
    public enum TxPenStyle { }
    public enum TxPenMode { }
    public enum TxBrushStyle { }
    public enum TxFloodFillStyle { }
    public enum TxFlipMode { }
    public enum TxHelpType { }
    public enum TxWMStyle { }
    public enum TxAuthenticationType { }
}
