// Stand-in for DevExpress bar codes (not served here): the symbologies the program sets, drawn by ZXing.Net.
using System.Drawing;
using ZXing;
using ZxLevel = ZXing.QrCode.Internal.ErrorCorrectionLevel;

namespace DevExpress.XtraPrinting.BarCode
{
    public enum QRCodeCompactionMode { AlphaNumeric, Numeric, Byte }
    public enum QRCodeErrorCorrectionLevel { L, M, Q, H }
    public enum QRCodeVersion { AutoVersion, Version1, Version2, Version3, Version4, Version5, Version6, Version7, Version8, Version9, Version10, Version11, Version12, Version13, Version14, Version15, Version16, Version17, Version18, Version19, Version20 }

    public abstract class BarCodeGeneratorBase
    {
        internal abstract BarcodeFormat Format { get; }
        internal virtual void Options(ZXing.Common.EncodingOptions o) { }
        // The picture of the code for this text (the editors' bar code control draws it too).
        internal Image Draw(string text)
        {
            // The picture has a fixed size of 300 by 300 for a QR code and 300 by 80 otherwise.
            var writer = new BarcodeWriter { Format = Format, Options = new ZXing.Common.EncodingOptions { Width = 300, Height = Format == BarcodeFormat.QR_CODE ? 300 : 80, Margin = 1 } };
            Options(writer.Options);
            return writer.Write(text);
        }
    }

    public class Code128Generator : BarCodeGeneratorBase { internal override BarcodeFormat Format => BarcodeFormat.CODE_128; }

    public class QRCodeGenerator : BarCodeGeneratorBase
    {
        /// <summary>
        /// CompactionMode is never read when drawing, unlike DevExpress, which encodes the data in
        /// the chosen mode.
        /// </summary>
        public QRCodeCompactionMode CompactionMode { get; set; } = QRCodeCompactionMode.AlphaNumeric;
        public QRCodeErrorCorrectionLevel ErrorCorrectionLevel { get; set; } = QRCodeErrorCorrectionLevel.L;
        public QRCodeVersion Version { get; set; }
        internal override BarcodeFormat Format => BarcodeFormat.QR_CODE;
        internal override void Options(ZXing.Common.EncodingOptions o)
        {
            o.Hints[EncodeHintType.ERROR_CORRECTION] = ErrorCorrectionLevel == QRCodeErrorCorrectionLevel.H ? ZxLevel.H : ErrorCorrectionLevel == QRCodeErrorCorrectionLevel.Q ? ZxLevel.Q : ErrorCorrectionLevel == QRCodeErrorCorrectionLevel.M ? ZxLevel.M : ZxLevel.L;
            o.Hints[EncodeHintType.CHARACTER_SET] = "UTF-8";
            if (Version != QRCodeVersion.AutoVersion) o.Hints[EncodeHintType.QR_VERSION] = (int)Version;
        }
    }
}
