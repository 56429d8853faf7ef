/*
 * Keeps one width and height in several units at once: a whole-number actual value, pixels to
 * image, millimeters and inches. The actual pair is the master copy. Every constructor and every
 * setter ends in CalkAndSetDimensions, which rebuilds the other units from it through the static
 * CalcDimension and then raises DimensionChanged. Setters for the other units first convert their
 * pair back to actual values, so each change makes a round trip through whole actual numbers.
 * Static and instance helpers also work out text widths, columns and lines for fixed-pitch
 * character printing at condensed, normal and double character sizes.
 */
namespace AlnoLin.Printing
{
    using AlnoLin.General.Format;
    using System;
    using System.Drawing;

    public class Dimension
    {
        /// <summary>
        /// Backing delegate for DimensionChanged. The add and remove accessors replace it
        /// atomically, and OnDimensionChanged invokes it.
        /// </summary>
        private EventHandler _DimensionChanged;
        /// <summary>
        /// Image handed in by the caller. Dispose only drops this reference and never disposes the
        /// image itself.
        /// </summary>
        private Image m_ImageFromResolution;
        /// <summary>
        /// Master horizontal value in actual units, counted at 100 per inch by CalcDimension. Every
        /// other horizontal field is rebuilt from it.
        /// </summary>
        private int m_HorizontalActual;
        private int m_VerticalActual;
        /// <summary>
        /// Derived from the actual value at 100 units per inch on both sides, so after a recompute
        /// it normally equals the actual value, e.g. 500 actual gives 500.
        /// </summary>
        private int m_HorizontalPixelsToImage;
        private int m_VerticalPixelsToImage;
        /// <summary>
        /// Millimeters pass through Field.ToInt32 before being stored, so they hold whole numbers
        /// even though the field is a float.
        /// </summary>
        private float m_HorizontalMillimeters;
        private float m_VerticalMillimeters;
        /// <summary>
        /// Inches keep the full float result of the actual value divided by 100, e.g. 250 actual
        /// gives 2.5.
        /// </summary>
        private float m_HorizontalInches;
        private float m_VerticalInches;
        /// <summary>
        /// Set by Dispose(true) so that a second call does nothing.
        /// </summary>
        private bool m_Disposed;

        /// <summary>
        /// Zeroes every field, takes the actual width and height, then derives the other units.
        /// DimensionChanged is raised here too, but no handler can be attached yet.
        /// </summary>
        public Dimension(int pm_HorAct, int pm_VerAct)
        {
            this.m_ImageFromResolution = null;
            this.m_HorizontalActual = 0;
            this.m_VerticalActual = 0;
            this.m_HorizontalPixelsToImage = 0;
            this.m_VerticalPixelsToImage = 0;
            this.m_HorizontalMillimeters = 0f;
            this.m_VerticalMillimeters = 0f;
            this.m_HorizontalInches = 0f;
            this.m_VerticalInches = 0f;
            this.m_Disposed = false;
            this.m_HorizontalActual = pm_HorAct;
            this.m_VerticalActual = pm_VerAct;
            this.CalkAndSetDimensions();
        }

        /// <summary>
        /// Same as the two-argument constructor, but the image is stored before the first recompute
        /// so CalcDimension receives it.
        /// </summary>
        public Dimension(int pm_HorAct, int pm_VerAct, Image pm_ImageFromRes)
        {
            this.m_ImageFromResolution = null;
            this.m_HorizontalActual = 0;
            this.m_VerticalActual = 0;
            this.m_HorizontalPixelsToImage = 0;
            this.m_VerticalPixelsToImage = 0;
            this.m_HorizontalMillimeters = 0f;
            this.m_VerticalMillimeters = 0f;
            this.m_HorizontalInches = 0f;
            this.m_VerticalInches = 0f;
            this.m_Disposed = false;
            this.m_ImageFromResolution = pm_ImageFromRes;
            this.m_HorizontalActual = pm_HorAct;
            this.m_VerticalActual = pm_VerAct;
            this.CalkAndSetDimensions();
        }

        /// <summary>
        /// Converts a point between four units with fixed factors. Actual pixels and pixels to
        /// image both count 100 per inch, and a millimeter is 1/25.4 inch, so each branch reaches
        /// inches first and then scales to the target. Example: 500 actual pixels to millimeters is
        /// 500 / 100 * 25.4 = 127. A source unit outside the four handled ones matches no case and
        /// returns PointF.Empty, which is (0, 0).
        /// </summary>
        public static PointF CalcDimension(PointF pDimension, Image pImageFromRes, GraphicsMetricUnit enuCnvFrom, GraphicsMetricUnit enuCnvTo)
        {
            PointF pointf = PointF.Empty;
            // Both factors are fixed at 100, which makes ActualPixels and PixelsToImage
            // numerically identical in every branch.
            float imageUnitsPerInchX = 100f;
            float imageUnitsPerInchY = 100f;
            switch (enuCnvFrom)
            {
                // From pixels to image: divide by 100 to reach inches, then scale to the target
                // unit.
                case GraphicsMetricUnit.PixelsToImage:
                    switch (enuCnvTo)
                    {
                        case GraphicsMetricUnit.Inches:
                            pointf.X = Convert.ToSingle((pDimension.X / imageUnitsPerInchX));
                            pointf.Y = Convert.ToSingle((pDimension.Y / imageUnitsPerInchY));
                            break;

                        case GraphicsMetricUnit.Millimeters:
                            pointf.X = Convert.ToSingle((float)((pDimension.X / imageUnitsPerInchX) * 25.4f));
                            pointf.Y = Convert.ToSingle((float)((pDimension.Y / imageUnitsPerInchY) * 25.4f));
                            break;

                        // Goes through inches at 100 per inch on both sides, so the value comes
                        // back unchanged, e.g. 640 stays 640.
                        case GraphicsMetricUnit.ActualPixels:
                            pointf.X = Convert.ToSingle((float)((pDimension.X / imageUnitsPerInchX) * 100f));
                            pointf.Y = Convert.ToSingle((float)((pDimension.Y / imageUnitsPerInchY) * 100f));
                            break;

                        // Same unit, or a target outside the handled units: the point is copied as
                        // is.
                        default:
                            pointf.X = pDimension.X;
                            pointf.Y = pDimension.Y;
                            break;
                    }
                    break;

                case GraphicsMetricUnit.Millimeters:
                    switch (enuCnvTo)
                    {
                        case GraphicsMetricUnit.PixelsToImage:
                            // Millimeters to inches, then inches to pixels: 127 mm / 25.4 = 5
                            // inches, times 100 = 500.
                            pointf.X = Convert.ToSingle((pDimension.X / 25.4f) * imageUnitsPerInchX);
                            pointf.Y = Convert.ToSingle((pDimension.Y / 25.4f) * imageUnitsPerInchY);
                            break;

                        case GraphicsMetricUnit.Inches:
                            pointf.X = Convert.ToSingle((pDimension.X / 25.4f));
                            pointf.Y = Convert.ToSingle((pDimension.Y / 25.4f));
                            break;

                        case GraphicsMetricUnit.ActualPixels:
                            pointf.X = Convert.ToSingle((float)((pDimension.X / 25.4f) * 100f));
                            pointf.Y = Convert.ToSingle((float)((pDimension.Y / 25.4f) * 100f));
                            break;

                        default:
                            pointf.X = pDimension.X;
                            pointf.Y = pDimension.Y;
                            break;
                    }
                    break;

                // Inches multiply straight into the target unit, e.g. 2 inches gives 200 pixels or
                // 50.8 millimeters.
                case GraphicsMetricUnit.Inches:
                    switch (enuCnvTo)
                    {
                        case GraphicsMetricUnit.PixelsToImage:
                            pointf.X = Convert.ToSingle((pDimension.X) * imageUnitsPerInchX);
                            pointf.Y = Convert.ToSingle((pDimension.Y) * imageUnitsPerInchY);
                            break;

                        case GraphicsMetricUnit.Millimeters:
                            pointf.X = Convert.ToSingle((float)((pDimension.X) * 25.4f));
                            pointf.Y = Convert.ToSingle((float)((pDimension.Y) * 25.4f));
                            break;

                        case GraphicsMetricUnit.ActualPixels:
                            pointf.X = Convert.ToSingle(((pDimension.X) * 100f));
                            pointf.Y = Convert.ToSingle(((pDimension.Y) * 100f));
                            break;

                        default:
                            pointf.X = pDimension.X;
                            pointf.Y = pDimension.Y;
                            break;
                    }
                    break;

                // Actual pixels divide by 100 to reach inches, e.g. 250 gives 2.5 inches or 63.5
                // millimeters.
                case GraphicsMetricUnit.ActualPixels:
                    switch (enuCnvTo)
                    {
                        case GraphicsMetricUnit.PixelsToImage:
                            pointf.X = Convert.ToSingle((float)((pDimension.X / 100f) * imageUnitsPerInchX));
                            pointf.Y = Convert.ToSingle((float)((pDimension.Y / 100f) * imageUnitsPerInchY));
                            break;

                        case GraphicsMetricUnit.Inches:
                            pointf.X = Convert.ToSingle((float)((pDimension.X / 100f)));
                            pointf.Y = Convert.ToSingle((float)((pDimension.Y / 100f)));
                            break;

                        case GraphicsMetricUnit.Millimeters:
                            pointf.X = Convert.ToSingle((float)((pDimension.X / 100f) * 25.4f));
                            pointf.Y = Convert.ToSingle((float)((pDimension.Y / 100f) * 25.4f));
                            break;

                        default:
                            pointf.X = pDimension.X;
                            pointf.Y = pDimension.Y;
                            break;
                    }
                    break;
            }
            return pointf;
        }

        /// <summary>
        /// Integer overload: widens the coordinates to float and delegates, so the result can still
        /// carry fractions.
        /// </summary>
        public static PointF CalcDimension(Point pDimension, Image pImageFromRes, GraphicsMetricUnit enuCnvFrom, GraphicsMetricUnit enuCnvTo)
        {
            return CalcDimension(new PointF(pDimension.X, pDimension.Y), pImageFromRes, enuCnvFrom, enuCnvTo);
        }

        /// <summary>
        /// Returns the printed width of the text in tenths of an inch, rounded down. The pitch is
        /// 10, 17 or 5 characters per inch for normal, condensed and double size. Example: 25
        /// characters condensed gives 25 / 17 = 1.47 inches, so 14. A null string throws on Length,
        /// and an empty one gives 0.
        /// </summary>
        public static int DosNormalTextSize(DosPrintCharSize pmCharSize, string pmTextToCalcSize)
        {
            float charsPerInch = 10f;
            switch (pmCharSize)
            {
                case DosPrintCharSize.Condensed:
                    charsPerInch = 17f;
                    break;

                case DosPrintCharSize.DoubleSize:
                    charsPerInch = 5f;
                    break;

                default:
                    charsPerInch = 10f;
                    break;
            }
            double charCount = pmTextToCalcSize.Length;
            double widthInInches = charCount / ((double)charsPerInch);
            // At normal pitch the result equals the character count, because the division by 10
            // and the multiplication by 10 cancel.
            return (int)Math.Floor((double)(widthInInches * 10.0));
        }

        /// <summary>
        /// Maps the font size to a character size with DosPrintChrSize before measuring, e.g. an
        /// 8-point font is measured as condensed.
        /// </summary>
        public static int DosNormalTextSize(float pmFontSize, string pmTextToCalcSize)
        {
            return Dimension.DosNormalTextSize(Dimension.DosPrintChrSize(pmFontSize), pmTextToCalcSize);
        }

        /// <summary>
        /// Picks the character size from a font size: below 9.7 is condensed, above 12 is double
        /// size, and 9.7 through 12 inclusive is normal. A NaN size fails both tests and is treated
        /// as normal.
        /// </summary>
        public static DosPrintCharSize DosPrintChrSize(float pmFontSize)
        {
            DosPrintCharSize normal = DosPrintCharSize.Normal;
            if (pmFontSize < 9.7f)
            {
                return DosPrintCharSize.Condensed;
            }
            if (pmFontSize > 12f)
            {
                return DosPrintCharSize.DoubleSize;
            }
            return DosPrintCharSize.Normal;
        }

        /// <summary>
        /// Rebuilds every derived field from the actual pair and then raises DimensionChanged.
        /// Because every constructor and setter ends here, the actual values always win over a
        /// value set in another unit. Example: actual 500 by 1000 gives 500 by 1000 pixels to
        /// image, 127 by 254 millimeters and 5 by 10 inches.
        /// </summary>
        private void CalkAndSetDimensions()
        {
            Point point = new Point(this.HorizontalActual, this.VerticalActual);
            PointF tf = CalcDimension(point, this.ImageFromResolution, GraphicsMetricUnit.ActualPixels, GraphicsMetricUnit.PixelsToImage);
            this.m_HorizontalPixelsToImage = Field.ToInt32((object)tf.X);
            this.m_VerticalPixelsToImage = Field.ToInt32((object)tf.Y);
            // Millimeters go through Field.ToInt32 like the pixel values, so any fraction of a
            // millimeter from the conversion is not kept.
            tf = CalcDimension(point, this.ImageFromResolution, GraphicsMetricUnit.ActualPixels, GraphicsMetricUnit.Millimeters);
            this.m_HorizontalMillimeters = Field.ToInt32((object)tf.X);
            this.m_VerticalMillimeters = Field.ToInt32((object)tf.Y);
            // Inches skip the integer step and keep their fraction.
            tf = CalcDimension(point, this.ImageFromResolution, GraphicsMetricUnit.ActualPixels, GraphicsMetricUnit.Inches);
            this.m_HorizontalInches = tf.X;
            this.m_VerticalInches = tf.Y;
            // Raised on each recompute, so one setter call fires one event even when no value
            // actually changed.
            this.OnDimensionChanged();
        }

        /// <summary>
        /// Runs Dispose(true) and suppresses finalization. Only Dispose(bool) looks at the disposed
        /// flag, so the other members keep working afterwards.
        /// </summary>
        public void Dispose()
        {
            this.Dispose(true);
            GC.SuppressFinalize(this);
        }

        /// <summary>
        /// Only a call with true does anything, and only once. It drops the image reference without
        /// disposing the image and marks the object disposed. A call with false does nothing.
        /// </summary>
        protected virtual void Dispose(bool bDisposAll)
        {
            if (!this.m_Disposed && bDisposAll)
            {
                this.m_ImageFromResolution = null;
                this.m_Disposed = true;
            }
        }

        /// <summary>
        /// Column count at normal pitch.
        /// </summary>
        public int GetDosColumn()
        {
            return this.GetDosColumn(DosPrintCharSize.Normal);
        }

        /// <summary>
        /// Whole characters that fit across the width at the given pitch: inches times characters
        /// per inch, rounded down. Example: 5 inches condensed gives 5 * 17 = 85 columns, and
        /// normal gives 50.
        /// </summary>
        public int GetDosColumn(DosPrintCharSize pmCharSize)
        {
            float charsPerInch = 10f;
            switch (pmCharSize)
            {
                case DosPrintCharSize.Condensed:
                    charsPerInch = 17f;
                    break;

                case DosPrintCharSize.DoubleSize:
                    charsPerInch = 5f;
                    break;

                default:
                    charsPerInch = 10f;
                    break;
            }
            return (int)Math.Floor((double)(this.m_HorizontalInches * charsPerInch));
        }

        /// <summary>
        /// Whole lines that fit down the height at a fixed 0.166 inch per line, rounded down.
        /// Example: 10 inches / 0.166 = 60.24, so 60 lines.
        /// </summary>
        public int GetDosLine()
        {
            return (int)Math.Floor((double)(this.m_VerticalInches / 0.166f));
        }

        /// <summary>
        /// Reads the horizontal size in the requested unit. ActualPixels and any unit not listed
        /// fall through to the actual value.
        /// </summary>
        public float GetHorizontalMetricUnitValue(GraphicsMetricUnit pm_enuMetricUnit)
        {
            switch (pm_enuMetricUnit)
            {
                case GraphicsMetricUnit.Inches:
                    return this.HorizontalInches;

                case GraphicsMetricUnit.Millimeters:
                    return this.HorizontalMillimeters;

                case GraphicsMetricUnit.PixelsToImage:
                    return Field.ToSingle((object)this.HorizontalPixelsToImage);
            }
            return Field.ToSingle((object)this.HorizontalActual);
        }

        /// <summary>
        /// Text form of the horizontal size. Inches and millimeters get two decimals (format
        /// ##0.00, so 5 gives 5.00), and pixel units are whole numbers (####0). ToString uses the
        /// current culture, so the decimal separator follows it. Millimeters always show zeros
        /// after the separator because they are stored whole.
        /// </summary>
        public string GetHorizontalMetricUnitText(GraphicsMetricUnit pm_enuMetricUnit)
        {
            switch (pm_enuMetricUnit)
            {
                case GraphicsMetricUnit.Inches:
                    {
                        return this.HorizontalInches.ToString("##0.00");
                    }
                case GraphicsMetricUnit.Millimeters:
                    {
                        return this.HorizontalMillimeters.ToString("##0.00");
                    }
                case GraphicsMetricUnit.PixelsToImage:
                    return this.HorizontalPixelsToImage.ToString("####0");
            }
            return this.HorizontalActual.ToString("####0");
        }

        /// <summary>
        /// Vertical counterpart of GetHorizontalMetricUnitValue, with the same fallback to the
        /// actual value.
        /// </summary>
        public float GetVerticalMetricUnitValue(GraphicsMetricUnit pm_enuMetricUnit)
        {
            switch (pm_enuMetricUnit)
            {
                case GraphicsMetricUnit.Inches:
                    return this.VerticalInches;

                case GraphicsMetricUnit.Millimeters:
                    return this.VerticalMillimeters;

                case GraphicsMetricUnit.PixelsToImage:
                    return Field.ToSingle((object)this.VerticalPixelsToImage);
            }
            return Field.ToSingle((object)this.VerticalActual);
        }

        /// <summary>
        /// Vertical counterpart of GetHorizontalMetricUnitText, using the same formats.
        /// </summary>
        public string GetVerticalMetricUnitText(GraphicsMetricUnit pm_enuMetricUnit)
        {
            switch (pm_enuMetricUnit)
            {
                case GraphicsMetricUnit.Inches:
                    {
                        return this.VerticalInches.ToString("##0.00");
                    }
                case GraphicsMetricUnit.Millimeters:
                    {
                        return this.VerticalMillimeters.ToString("##0.00");
                    }
                case GraphicsMetricUnit.PixelsToImage:
                    return this.VerticalPixelsToImage.ToString("####0");
            }
            return this.VerticalActual.ToString("####0");
        }

        /// <summary>
        /// Invokes the attached handlers with this object as sender and EventArgs.Empty. With no
        /// handler attached it does nothing. A derived class can override it to act on each
        /// recompute.
        /// </summary>
        protected virtual void OnDimensionChanged()
        {
            if (this._DimensionChanged != null)
            {
                this._DimensionChanged(this, EventArgs.Empty);
            }
        }

        /// <summary>
        /// Routes the value to the property setter for the unit, so the usual round trip through
        /// actual values and the DimensionChanged event follow. Pixel units are first turned into
        /// integers by Field.ToInt32. ActualPixels and unlisted units set HorizontalActual.
        /// </summary>
        public void SetHorizontalMetricUnitValue(float pm_Value, GraphicsMetricUnit pm_enuMetricUnit)
        {
            switch (pm_enuMetricUnit)
            {
                case GraphicsMetricUnit.Inches:
                    this.HorizontalInches = pm_Value;
                    return;

                case GraphicsMetricUnit.Millimeters:
                    this.HorizontalMillimeters = pm_Value;
                    return;

                case GraphicsMetricUnit.PixelsToImage:
                    this.HorizontalPixelsToImage = Field.ToInt32((object)pm_Value);
                    return;
            }
            this.HorizontalActual = Field.ToInt32((object)pm_Value);
        }

        /// <summary>
        /// Vertical counterpart of SetHorizontalMetricUnitValue, with the same routing and integer
        /// conversion.
        /// </summary>
        public void SetVerticalMetricUnitValue(float pm_Value, GraphicsMetricUnit pm_enuMetricUnit)
        {
            switch (pm_enuMetricUnit)
            {
                case GraphicsMetricUnit.Inches:
                    this.VerticalInches = pm_Value;
                    return;

                case GraphicsMetricUnit.Millimeters:
                    this.VerticalMillimeters = pm_Value;
                    return;

                case GraphicsMetricUnit.PixelsToImage:
                    this.VerticalPixelsToImage = Field.ToInt32((object)pm_Value);
                    return;
            }
            this.VerticalActual = Field.ToInt32((object)pm_Value);
        }

        /// <summary>
        /// Setting the actual width is the direct path: there is no conversion back, just a full
        /// recompute and one DimensionChanged.
        /// </summary>
        public int HorizontalActual
        {
            get
            {
                return this.m_HorizontalActual;
            }
            set
            {
                this.m_HorizontalActual = value;
                this.CalkAndSetDimensions();
            }
        }

        public int HorizontalPixelsToImage
        {
            get
            {
                return this.m_HorizontalPixelsToImage;
            }
            // Converts the current pixel-to-image pair back to actual values, replacing both
            // actual sides, and then recomputes. With both factors at 100 the actual value becomes
            // the pixel value, e.g. 640 gives 640.
            set
            {
                this.m_HorizontalPixelsToImage = value;
                Point pm_ImageFromRes = new Point(this.HorizontalPixelsToImage, this.VerticalPixelsToImage);
                PointF tf = CalcDimension(pm_ImageFromRes, this.ImageFromResolution, GraphicsMetricUnit.PixelsToImage, GraphicsMetricUnit.ActualPixels);
                this.m_HorizontalActual = Field.ToInt32(tf.X);
                this.m_VerticalActual = Field.ToInt32(tf.Y);
                this.CalkAndSetDimensions();
            }
        }

        public float HorizontalInches
        {
            get
            {
                return this.m_HorizontalInches;
            }
            // Converts the inch pair to actual units at 100 per inch and keeps the integer from
            // Field.ToInt32. The recompute then rewrites the inches from that whole number, so the
            // stored inches land on a hundredth of an inch. Example: 5 inches gives 500 actual and
            // 127 millimeters.
            set
            {
                this.m_HorizontalInches = value;
                PointF pm_ImageFromRes = new PointF(this.HorizontalInches, this.VerticalInches);
                PointF tf = CalcDimension(pm_ImageFromRes, this.ImageFromResolution, GraphicsMetricUnit.Inches, GraphicsMetricUnit.ActualPixels);
                this.m_HorizontalActual = Field.ToInt32(tf.X);
                this.m_VerticalActual = Field.ToInt32(tf.Y);
                this.CalkAndSetDimensions();
            }
        }

        public float HorizontalMillimeters
        {
            get
            {
                return this.m_HorizontalMillimeters;
            }
            set
            {
                this.m_HorizontalMillimeters = value;
                // The vertical side comes from VerticalActual converted exactly to millimeters,
                // not from the whole-number VerticalMillimeters. This keeps the vertical actual
                // value from being shifted by the millimeter rounding. Example: setting 127 gives
                // 127 / 25.4 * 100 = 500 actual.
                PointF pm_ImageFromRes = new PointF(this.HorizontalMillimeters, (this.VerticalActual / 100f) * 25.4f);
                PointF tf = CalcDimension(pm_ImageFromRes, this.ImageFromResolution, GraphicsMetricUnit.Millimeters, GraphicsMetricUnit.ActualPixels);
                this.m_HorizontalActual = Field.ToInt32(tf.X);
                this.m_VerticalActual = Field.ToInt32(tf.Y);
                this.CalkAndSetDimensions();
            }
        }

        /// <summary>
        /// Changing the image triggers a recompute and DimensionChanged, like any other setter.
        /// </summary>
        public Image ImageFromResolution
        {
            get
            {
                return this.m_ImageFromResolution;
            }
            set
            {
                this.m_ImageFromResolution = value;
                this.CalkAndSetDimensions();
            }
        }

        /// <summary>
        /// Vertical master value. Setting it recomputes every derived field and fires
        /// DimensionChanged once.
        /// </summary>
        public int VerticalActual
        {
            get
            {
                return this.m_VerticalActual;
            }
            set
            {
                this.m_VerticalActual = value;
                this.CalkAndSetDimensions();
            }
        }

        public int VerticalPixelsToImage
        {
            get
            {
                return this.m_VerticalPixelsToImage;
            }
            // Same round trip as HorizontalPixelsToImage: both actual sides are rebuilt from the
            // pixel pair.
            set
            {
                this.m_VerticalPixelsToImage = value;
                Point pm_ImageFromRes = new Point(this.HorizontalPixelsToImage, this.VerticalPixelsToImage);
                PointF tf = CalcDimension(pm_ImageFromRes, this.ImageFromResolution, GraphicsMetricUnit.PixelsToImage, GraphicsMetricUnit.ActualPixels);
                this.m_HorizontalActual = Field.ToInt32(tf.X);
                this.m_VerticalActual = Field.ToInt32(tf.Y);
                this.CalkAndSetDimensions();
            }
        }

        public float VerticalInches
        {
            get
            {
                return this.m_VerticalInches;
            }
            // Same round trip as HorizontalInches, taking the horizontal inches as they stand.
            set
            {
                this.m_VerticalInches = value;
                PointF pm_ImageFromRes = new PointF(this.HorizontalInches, this.VerticalInches);
                PointF tf = CalcDimension(pm_ImageFromRes, this.ImageFromResolution, GraphicsMetricUnit.Inches, GraphicsMetricUnit.ActualPixels);
                this.m_HorizontalActual = Field.ToInt32(tf.X);
                this.m_VerticalActual = Field.ToInt32(tf.Y);
                this.CalkAndSetDimensions();
            }
        }

        public float VerticalMillimeters
        {
            get
            {
                return this.m_VerticalMillimeters;
            }
            set
            {
                this.m_VerticalMillimeters = value;
                // Mirror of HorizontalMillimeters: the horizontal side comes from HorizontalActual
                // in exact millimeters, so the whole-number millimeter field does not shift it.
                PointF pm_ImageFromRes = new PointF((this.HorizontalActual / 100f) * 25.4f, this.VerticalMillimeters);
                PointF tf = CalcDimension(pm_ImageFromRes, this.ImageFromResolution, GraphicsMetricUnit.Millimeters, GraphicsMetricUnit.ActualPixels);
                this.m_HorizontalActual = Field.ToInt32(tf.X);
                this.m_VerticalActual = Field.ToInt32(tf.Y);
                this.CalkAndSetDimensions();
            }
        }

        /// <summary>
        /// Handlers are added and removed without a lock. Each accessor builds a new combined
        /// delegate from the value it read and publishes it with Interlocked.CompareExchange. It
        /// retries when another thread replaced the delegate in between.
        /// </summary>
        public event EventHandler DimensionChanged
        {
            add
            {
                EventHandler handler;
                EventHandler dimensionChanged = this._DimensionChanged;
                do
                {
                    handler = dimensionChanged;
                    EventHandler newHandler = (EventHandler)Delegate.Combine(handler, value);
                    dimensionChanged = System.Threading.Interlocked.CompareExchange(ref this._DimensionChanged, newHandler, handler);
                }
                while (dimensionChanged != handler);
            }
            remove
            {
                EventHandler handler;
                EventHandler dimensionChanged = this._DimensionChanged;
                do
                {
                    handler = dimensionChanged;
                    EventHandler newHandler = (EventHandler)Delegate.Remove(handler, value);
                    dimensionChanged = System.Threading.Interlocked.CompareExchange(ref this._DimensionChanged, newHandler, handler);
                }
                while (dimensionChanged != handler);
            }
        }
    }
}
