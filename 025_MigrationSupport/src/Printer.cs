/*
 * Adapts the PowerPacks VB6-compatible Printer to the IVB6Printer surface so migrated code can
 * keep VB6-style printing calls. Nearly every property and method forwards to one wrapped printer
 * held in _vb6Printer, which the constructor creates and WrappedPrinter can swap. DefInstance
 * gives a lazily created shared instance, and the static PrintForm overloads print a form through
 * the PowerPacks PrintForm component without touching any Printer instance. A job is built by
 * setting properties and calling drawing or Print methods, then ended with EndDoc or abandoned
 * with KillDoc or Kill.
 */
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Drawing.Printing;
using System.Drawing;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6;
using Microsoft.VisualBasic.PowerPacks.Printing;
using Microsoft.VisualBasic.PowerPacks;

namespace MigrationSupport
{
    public class Printer : IVB6Printer
    {
        #region Variables
        /// <summary>
        /// Backing field shared by WrappedPrinter and by the members that read it directly (Kill,
        /// DrawStyle, DrawWidth, FillColor, the Color overload of Circle, PrintWithoutCrlf), so
        /// replacing WrappedPrinter redirects them too; while it is null, every member that
        /// forwards to it throws NullReferenceException.
        /// </summary>
        private Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6.Printer _vb6Printer;
        public static Printer DefInstance
        {
            // The first read creates the shared instance and later reads return the same one;
            // assigning null makes the next read build a fresh printer.
            get
            {
                if (_Printer == null)
                {
                    _Printer = new Printer();
                }
                return _Printer;
            }
            set
            {
                _Printer = value;
            }
        }
        /// <summary>
        /// Creates a new PrintForm component per call and prints only the form's client area in
        /// compatible mode; the overload below lets the caller choose another PrintOption.
        /// </summary>
        public static void PrintForm(Form frm)
        {
            PrintForm printForm = new PrintForm();
            printForm.Print(frm, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly);
        }
        public static void PrintForm(Form frm, PrintForm.PrintOption opt)
        {
            PrintForm printForm = new PrintForm();
            printForm.Print(frm, opt);
        }
        /// <summary>
        /// Abandons the current job by calling KillDoc on the field directly, the same call KillDoc
        /// below makes through WrappedPrinter.
        /// </summary>
        public void Kill()
        {
            _vb6Printer.KillDoc();
        }
        /// <summary>
        /// Holds the instance DefInstance hands out; it is static, so every caller of DefInstance
        /// shares one printer and one job state.
        /// </summary>
        private static Printer _Printer = null;
        #endregion
        #region Enumerations
        /// <summary>
        /// Several members share a value, for example vbPRCMMonochrome, vbPRDPSimplex,
        /// vbPRORPortrait, vbPRBNUpper and vbPRPSLetter are all 1, so casting a number back to this
        /// enum does not identify one member and ToString of such a value may print any of them.
        /// The short printer properties take these values only after a cast to short.
        /// </summary>
        public enum PrinterObjectConstants
        {
            vbPRCMMonochrome = 1,
            vbPRCMColor = 2,
            vbPRDPSimplex = 1,
            vbPRDPHorizontal = 2,
            vbPRDPVertical = 3,
            vbPRORPortrait = 1,
            vbPRORLandscape = 2,
            vbPRPQDraft = -1,
            vbPRPQLow = -2,
            vbPRPQMedium = -3,
            vbPRPQHigh = -4,
            vbPRBNUpper = 1,
            vbPRBNLower = 2,
            vbPRBNMiddle = 3,
            vbPRBNManual = 4,
            vbPRBNEnvelope = 5,
            vbPRBNEnvManual = 6,
            vbPRBNAuto = 7,
            vbPRBNTractor = 8,
            vbPRBNSmallFmt = 9,
            vbPRBNLargeFmt = 10,
            vbPRBNLargeCapacity = 11,
            vbPRBNCassette = 14,
            vbPRPSLetter = 1,
            vbPRPSLetterSmall = 2,
            vbPRPSTabloid = 3,
            vbPRPSLedger = 4,
            vbPRPSLegal = 5,
            vbPRPSStatement = 6,
            vbPRPSExecutive = 7,
            vbPRPSA3 = 8,
            vbPRPSA4 = 9,
            vbPRPSA4Small = 10,
            vbPRPSA5 = 11,
            vbPRPSB4 = 12,
            vbPRPSB5 = 13,
            vbPRPSFolio = 14,
            vbPRPSQuarto = 15,
            vbPRPS10x14 = 16,
            vbPRPS11x17 = 17,
            vbPRPSNote = 18,
            vbPRPSEnv9 = 19,
            vbPRPSEnv10 = 20,
            vbPRPSEnv11 = 21,
            vbPRPSEnv12 = 22,
            vbPRPSEnv14 = 23,
            vbPRPSCSheet = 24,
            vbPRPSDSheet = 25,
            vbPRPSESheet = 26,
            vbPRPSEnvDL = 27,
            vbPRPSEnvC3 = 29,
            vbPRPSEnvC4 = 30,
            vbPRPSEnvC5 = 28,
            vbPRPSEnvC6 = 31,
            vbPRPSEnvC65 = 32,
            vbPRPSEnvB4 = 33,
            vbPRPSEnvB5 = 34,
            vbPRPSEnvB6 = 35,
            vbPRPSEnvItaly = 36,
            vbPRPSEnvMonarch = 37,
            vbPRPSEnvPersonal = 38,
            vbPRPSFanfoldUS = 39,
            vbPRPSFanfoldStdGerman = 40,
            vbPRPSFanfoldLglGerman = 41,
            vbPRPSUser = 256
        }
        #endregion
        #region Properties

        /// <summary>
        /// The int value is narrowed to short on set, so values outside -32768 to 32767 wrap rather
        /// than fail, for example 70000 becomes 4464; DrawWidth applies the same cast.
        /// </summary>
        public int DrawStyle
        {
            get
            {
                int functionReturnValue = 0;
                functionReturnValue = _vb6Printer.DrawStyle;
                return functionReturnValue;
            }
            set
            {
                _vb6Printer.DrawStyle = (short)value;
            }
        }
        public int DrawWidth
        {
            get
            {
                int functionReturnValue = 0;
                functionReturnValue = _vb6Printer.DrawWidth;
                return functionReturnValue;
            }
            set
            {
                _vb6Printer.DrawWidth = (short)value;
            }
        }
        /// <summary>
        /// Colors travel as ARGB integers both ways; Color.FromArgb returns an unnamed color, so a
        /// stored Color.Red reads back with the same ARGB value but does not compare equal to
        /// Color.Red under Color's == operator.
        /// </summary>
        public Color FillColor
        {
            get
            {
                Color functionReturnValue = default(Color);
                functionReturnValue = Color.FromArgb(_vb6Printer.FillColor);
                return functionReturnValue;
            }
            set
            {
                _vb6Printer.FillColor = value.ToArgb();
            }
        }
        #endregion
        #region Interface Methods
        /// <summary>
        /// Converts the Color to an ARGB integer and always draws from absolute coordinates by
        /// passing false for relativeStart; the infinite angle defaults and the aspect of 1 are
        /// passed on unchanged.
        /// </summary>
        public void Circle(float x, float y, float radius, Color color, float startAngle = float.PositiveInfinity, float endAngle = float.PositiveInfinity, float aspect = 1f)
        {
            _vb6Printer.Circle(false, x, y, radius, color.ToArgb(), startAngle, endAngle, aspect);
        }
        /// <summary>
        /// Forwards the arguments to Write on the wrapped printer, the same call the Write method
        /// below makes.
        /// </summary>
        public void PrintWithoutCrlf(params object[] args)
        {
            _vb6Printer.Write(args);
        }
        /// <summary>
        /// Builds a new list from FontFamily.Families on each read, sorts it with the default
        /// string comparer and wraps it read-only, so it lists the families the system knows rather
        /// than asking the wrapped printer; FontCount, by contrast, comes from the wrapped printer.
        /// </summary>
        public ReadOnlyCollection<string> Fonts
        {
            get
            {
                var result = new List<string>();
                foreach (FontFamily fontFamily in FontFamily.Families)
                {
                    result.Add(fontFamily.Name);
                }
                result.Sort();
                return new ReadOnlyCollection<string>(result);
            }
        }

        public string DriverName { get { return _Printer.DriverName; } set { _Printer.DriverName = value; } }
        public string Port { get { return _Printer.Port; } set { _Printer.Port = value; } }
        #endregion
        #region Concrete Implementation of IVB6Printer
        /// <summary>
        /// The wrapped printer is created before AttachToEvents runs, so every forwarding member
        /// has a target once construction ends.
        /// </summary>
        public Printer()
        {
            WrappedPrinter = new Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6.Printer();
            AttachToEvents();
        }
        public IntPtr Handle
        {
            get
            {
                // Each read allocates a new normal GCHandle to this instance and returns it as an
                // IntPtr; the handle keeps the object reachable until a caller frees it through
                // GCHandle.FromIntPtr(...).Free(), and two reads give two different handles.
                GCHandle temp_hTarget = GCHandle.Alloc(this);
                return (IntPtr)temp_hTarget;
            }
        }
        //Expose the internal object so that it may be replaced by a Mock object.
        public Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6.Printer WrappedPrinter
        {
            get
            {
                return _vb6Printer;
            }
            // Assigning here changes the target of every forwarding member at once, including the
            // ones that read _vb6Printer directly.
            set
            {
                _vb6Printer = value;
            }
        }

        /// <summary>
        /// From here on each property reads and writes the wrapped printer's property of the same
        /// name without conversion, so accepted values and units are those of the wrapped printer.
        /// </summary>
        public short ColorMode
        {
            get { return WrappedPrinter.ColorMode; }
            set { WrappedPrinter.ColorMode = value; }
        }
        public Int16 Copies
        {
            get { return WrappedPrinter.Copies; }
            set { WrappedPrinter.Copies = value; }
        }
        public float CurrentX
        {
            get { return WrappedPrinter.CurrentX; }
            set { WrappedPrinter.CurrentX = value; }
        }
        public float CurrentY
        {
            get { return WrappedPrinter.CurrentY; }
            set { WrappedPrinter.CurrentY = value; }
        }
        /// <summary>
        /// DeviceName, FontCount, IsDefaultPrinter, Page and the two TwipsPerPixel properties have
        /// no setter and only report the wrapped printer's state.
        /// </summary>
        public string DeviceName
        {
            get { return WrappedPrinter.DeviceName; }
        }
        public string DocumentName
        {
            get { return WrappedPrinter.DocumentName; }
            set { WrappedPrinter.DocumentName = value; }
        }
        public short Duplex
        {
            get { return WrappedPrinter.Duplex; }
            set { WrappedPrinter.Duplex = value; }
        }
        public short FillStyle
        {
            get { return WrappedPrinter.FillStyle; }
            set { WrappedPrinter.FillStyle = value; }
        }
        public System.Drawing.Font Font
        {
            get { return WrappedPrinter.Font; }
            set { WrappedPrinter.Font = value; }
        }
        public Boolean FontBold
        {
            get { return WrappedPrinter.FontBold; }
            set { WrappedPrinter.FontBold = value; }
        }
        public short FontCount
        {
            get { return WrappedPrinter.FontCount; }
        }
        public bool FontItalic
        {
            get { return WrappedPrinter.FontItalic; }
            set { WrappedPrinter.FontItalic = value; }
        }
        public string FontName
        {
            get { return WrappedPrinter.FontName; }
            set { WrappedPrinter.FontName = value; }
        }
        public float FontSize
        {
            get { return WrappedPrinter.FontSize; }
            set { WrappedPrinter.FontSize = value; }
        }
        public bool FontStrikethru
        {
            get { return WrappedPrinter.FontStrikethru; }
            set { WrappedPrinter.FontStrikethru = value; }
        }
        public bool FontTransparent
        {
            get { return WrappedPrinter.FontTransparent; }
            set { WrappedPrinter.FontTransparent = value; }
        }
        public bool FontUnderline
        {
            get { return WrappedPrinter.FontUnderline; }
            set { WrappedPrinter.FontUnderline = value; }
        }
        /// <summary>
        /// ForeColor passes a plain int color through, unlike FillColor above, which converts
        /// through System.Drawing.Color.
        /// </summary>
        public int ForeColor
        {
            get { return WrappedPrinter.ForeColor; }
            set { WrappedPrinter.ForeColor = value; }
        }
        public int Height
        {
            get { return WrappedPrinter.Height; }
            set { WrappedPrinter.Height = value; }
        }
        public bool IsDefaultPrinter
        {
            get { return WrappedPrinter.IsDefaultPrinter; }
        }
        public short Orientation
        {
            get { return WrappedPrinter.Orientation; }
            set { WrappedPrinter.Orientation = value; }
        }
        public short Page
        {
            get { return WrappedPrinter.Page; }
        }
        public short PaperBin
        {
            get { return WrappedPrinter.PaperBin; }
            set { WrappedPrinter.PaperBin = value; }
        }
        public short PaperSize
        {
            get { return WrappedPrinter.PaperSize; }
            set { WrappedPrinter.PaperSize = value; }
        }
        public PrintAction PrintAction
        {
            get { return WrappedPrinter.PrintAction; }
            set { WrappedPrinter.PrintAction = value; }
        }
        public string PrintFileName
        {
            get { return WrappedPrinter.PrintFileName; }
            set { WrappedPrinter.PrintFileName = value; }
        }
        public short PrintQuality
        {
            get { return WrappedPrinter.PrintQuality; }
            set { WrappedPrinter.PrintQuality = value; }
        }
        public bool RightToLeft
        {
            get { return WrappedPrinter.RightToLeft; }
            set { WrappedPrinter.RightToLeft = value; }
        }
        public float ScaleHeight
        {
            get { return WrappedPrinter.ScaleHeight; }
            set { WrappedPrinter.ScaleHeight = value; }
        }
        public float ScaleLeft
        {
            get { return WrappedPrinter.ScaleLeft; }
            set { WrappedPrinter.ScaleLeft = value; }
        }
        public short ScaleMode
        {
            get { return WrappedPrinter.ScaleMode; }
            set { WrappedPrinter.ScaleMode = value; }
        }
        public float ScaleTop
        {
            get { return WrappedPrinter.ScaleTop; }
            set { WrappedPrinter.ScaleTop = value; }
        }
        public float ScaleWidth
        {
            get { return WrappedPrinter.ScaleWidth; }
            set { WrappedPrinter.ScaleWidth = value; }
        }
        public float TwipsPerPixelX
        {
            get { return WrappedPrinter.TwipsPerPixelX; }
        }
        public float TwipsPerPixelY
        {
            get { return WrappedPrinter.TwipsPerPixelY; }
        }
        public int Width
        {
            get { return WrappedPrinter.Width; }
            set { WrappedPrinter.Width = value; }
        }

        private void AttachToEvents()
        {
        }
        /// <summary>
        /// The drawing members from here on are virtual so a subclass can intercept them, while
        /// EndDoc, KillDoc, NewPage and the parameterless Scale are not virtual and always reach
        /// the wrapped printer.
        /// </summary>
        public virtual void Circle(float x, float y, float radius, int color, float startAngle, float endAngle, float aspect)
        {
            WrappedPrinter.Circle(x, y, radius, color, startAngle, endAngle, aspect);
        }
        public virtual void Circle(bool relativeStart, float x, float y, float radius, int color, float startAngle, float endAngle, float aspect)
        {
            WrappedPrinter.Circle(relativeStart, x, y, radius, color, startAngle, endAngle, aspect);
        }
        /// <summary>
        /// Finishes the current job on the wrapped printer; KillDoc below discards it instead.
        /// </summary>
        public void EndDoc()
        {
            WrappedPrinter.EndDoc();
        }
        public void KillDoc()
        {
            WrappedPrinter.KillDoc();
        }
        public virtual void Line(float x2, float y2)
        {
            WrappedPrinter.Line(x2, y2);
        }
        public virtual void Line(float x1, float y1, float x2, float y2, int color, bool box, bool fill)
        {
            WrappedPrinter.Line(x1, y1, x2, y2, color, box, fill);
        }
        public virtual void Line(bool relativeStart, float x1, float y1, bool relativeEnd, float x2, float y2, int color, bool box, bool fill)
        {
            WrappedPrinter.Line(relativeStart, x1, y1, relativeEnd, x2, y2, color, box, fill);
        }
        public void NewPage()
        {
            WrappedPrinter.NewPage();
        }
        public virtual void PaintPicture(System.Drawing.Image picture, float x1, float y1, float width1, float height1, float x2, float y2, float width2, float height2)
        {
            WrappedPrinter.PaintPicture(picture, x1, y1, width1, height1, x2, y2, width2, height2);
        }
        /// <summary>
        /// A caller passing null alone gets args equal to null rather than a one-element array, and
        /// that null is forwarded as is.
        /// </summary>
        public virtual void Print(params object[] args)
        {
            WrappedPrinter.Print(args);
        }
        public virtual void PSet(float x, float y)
        {
            WrappedPrinter.PSet(x, y);
        }
        public virtual void PSet(float x, float y, int color)
        {
            WrappedPrinter.PSet(x, y, color);
        }
        public virtual void PSet(bool relativeStart, float x, float y, int color)
        {
            WrappedPrinter.PSet(relativeStart, x, y, color);
        }
        /// <summary>
        /// The parameterless overload forwards with no coordinates; the four-argument overload
        /// below passes the corner coordinates on unchanged.
        /// </summary>
        public void Scale()
        {
            WrappedPrinter.Scale();
        }
        public virtual void Scale(float x1, float y1, float x2, float y2)
        {
            WrappedPrinter.Scale(x1, y1, x2, y2);
        }
        /// <summary>
        /// Converts a distance between two scale modes given as short codes; the result is whatever
        /// the wrapped printer computes, with no local conversion.
        /// </summary>
        public virtual float ScaleX(float value, short fromScale, short toScale)
        {
            float result = 0;
            result = WrappedPrinter.ScaleX(value, fromScale, toScale);
            return result;
        }
        public virtual float ScaleY(float value, short fromScale, short toScale)
        {
            float result = 0;
            result = WrappedPrinter.ScaleY(value, fromScale, toScale);
            return result;
        }
        /// <summary>
        /// The measurement comes from the wrapped printer, so it depends on the Font and scale
        /// settings applied to it before the call.
        /// </summary>
        public virtual float TextHeight(string text)
        {
            float result = 0;
            result = WrappedPrinter.TextHeight(text);
            return result;
        }
        public virtual float TextWidth(string text)
        {
            float result = 0;
            result = WrappedPrinter.TextWidth(text);
            return result;
        }
        public virtual void Write(params object[] args)
        {
            WrappedPrinter.Write(args);
        }
        #endregion
    }
}
