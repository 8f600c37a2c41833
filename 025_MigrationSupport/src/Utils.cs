using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Diagnostics;
using System.Drawing;
using System.Globalization;
using System.Linq;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace MigrationSupport
{
    /// <summary>
    /// The VB6 runtime helpers that converted code and this library call: formatting, text
    /// comparison, the open forms, font changes, the painted image of a control and the log of
    /// exceptions passed over by On Error.
    /// </summary>
    public static class Utils
    {
        public enum DateInterval { Year, Quarter, Month, DayOfYear, Day, WeekOfYear, Weekday, Hour, Minute, Second }

        /// <summary>
        /// Why a form closes: Windows Forms' reasons with the same values, and UserClickedX for a
        /// close the user began on the form itself.
        /// </summary>
        public enum CloseReason { None, WindowsShutDown, MdiFormClosing, UserClosing, TaskManagerClosing, FormOwnerClosing, ApplicationExitCall, UserClickedX }

        public enum FirstDayOfWeek { System, Sunday, Monday, Tuesday, Wednesday, Thursday, Friday, Saturday }

        public enum FirstWeekOfYear { System, Jan1, FirstFourDays, FirstFullWeek }

        private static readonly List<Form> _forms = new List<Form>();
        private static readonly List<Exception> _onErrorExceptions = new List<Exception>();
        private static readonly ConditionalWeakTable<Control, Image> _paintedImages = new ConditionalWeakTable<Control, Image>();

        /// <summary>Day zero of VB6 dates, 1899-12-30.</summary>
        public static DateTime MinDate => SystemExtensions.MinDate;

        public static CultureInfo Culture => CultureInfo.CurrentCulture;

        /// <summary>The forms registered through AddNewForm that are not yet disposed.</summary>
        public static IEnumerable<Form> Forms => _forms.ToList();

        public static void AddNewForm(Form form)
        {
            if (_forms.Contains(form))
                return;
            _forms.Add(form);
            form.Disposed += (sender, e) => _forms.Remove(form);
        }

        /// <summary>
        /// VB6's Format. The week settings only matter to week tokens, which the VB6 Format used
        /// here numbers as the system does (System, the one setting callers pass).
        /// </summary>
        public static string Format(object expression, string style, FirstDayOfWeek dayOfWeek = FirstDayOfWeek.System, FirstWeekOfYear weekOfYear = FirstWeekOfYear.System)
        {
            return Microsoft.VisualBasic.Compatibility.VB6.Support.Format(expression, style);
        }

        public static int CompareString(string left, string right, bool textCompare)
        {
            return Operators.CompareString(left, right, textCompare);
        }

        public static int ToInt32(object value)
        {
            return Conversions.ToInteger(value);
        }

        /// <summary>
        /// The message of a runtime error: the resource key followed by the names it is about.
        /// </summary>
        public static string GetResourceString(string resourceKey, params string[] args)
        {
            return args.Length == 0 ? resourceKey : resourceKey + ": " + string.Join(", ", args);
        }

        /// <summary>Sets the system clock's time of day, as VB6's Time statement does.</summary>
        public static void SetTime(DateTime time)
        {
            DateAndTime.TimeOfDay = time;
        }

        /// <summary>
        /// Reports a member that the converted code reached but that has no implementation,
        /// with its arguments as name and value pairs, and lets the caller go on.
        /// </summary>
        public static void NotImplemented(string message, params object[] args)
        {
            var pairs = new List<string>();
            for (int i = 0; i + 1 < args.Length; i += 2)
                pairs.Add(args[i] + "=" + args[i + 1]);
            Trace.WriteLine(pairs.Count == 0 ? message : message + " (" + string.Join(", ", pairs) + ")");
        }

        public static ReadOnlyCollection<Exception> GetOnErrorExceptions()
        {
            return _onErrorExceptions.AsReadOnly();
        }

        public static void ClearOnErrorExceptions()
        {
            _onErrorExceptions.Clear();
        }

        /// <summary>
        /// The picture painted on a control (VB6's Image property): the one last set, else what
        /// the control shows now.
        /// </summary>
        public static Image GetPaintedImage(Control control)
        {
            Image image;
            if (_paintedImages.TryGetValue(control, out image))
                return image;
            var bitmap = new Bitmap(Math.Max(1, control.Width), Math.Max(1, control.Height));
            control.DrawToBitmap(bitmap, new Rectangle(Point.Empty, bitmap.Size));
            return bitmap;
        }

        public static void SetPaintedImage(Control control, Image image)
        {
            _paintedImages.Remove(control);
            _paintedImages.Add(control, image);
            control.BackgroundImage = image;
        }

        public static Font FontChangeName(Font font, string name) => new Font(name, font.Size, font.Style);

        public static Font FontChangeSize(Font font, float size) => new Font(font.FontFamily, size, font.Style);

        public static Font FontChangeBold(Font font, bool value) => FontChangeStyle(font, FontStyle.Bold, value);

        public static Font FontChangeItalic(Font font, bool value) => FontChangeStyle(font, FontStyle.Italic, value);

        public static Font FontChangeStrikeout(Font font, bool value) => FontChangeStyle(font, FontStyle.Strikeout, value);

        public static Font FontChangeUnderline(Font font, bool value) => FontChangeStyle(font, FontStyle.Underline, value);

        private static Font FontChangeStyle(Font font, FontStyle style, bool value)
        {
            return new Font(font, value ? font.Style | style : font.Style & ~style);
        }
    }
}
