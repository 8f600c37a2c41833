/*
 * Wraps the Windows Forms open, save, font, color and print dialogs behind a single object.
 * Property setters push each value into the matching dialog, with file settings going to both the
 * open and save dialogs, and keep a copy in a field that the getters return. ShowOpen, ShowSave,
 * ShowColor, ShowFont and ShowPrinter display their dialog through HasSuccess. The first four copy
 * the user's choice back into the fields only on OK, so reads reflect the last confirmed
 * selection.
 */
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Strings = Microsoft.VisualBasic.Strings;
using System;
using Conversions = Microsoft.VisualBasic.CompilerServices.Conversions;
using System.Drawing;

namespace MigrationSupport.UI
{
    public class CommonDialog
    {
        /// <summary>
        /// One instance of each dialog lives as long as this object, so settings and the last
        /// selection carry over between Show calls.
        /// </summary>
        private OpenFileDialog openDiag = new OpenFileDialog();
        private SaveFileDialog saveDiag = new SaveFileDialog();
        private FontDialog fontDiag = new FontDialog();
        private ColorDialog colorDiag = new ColorDialog();
        private PrintDialog printDiag = new PrintDialog();

        private string _fileName = "";
        private string _filter = "";
        private string _defaultExt = "";
        private int _filterIndex = 0;
        private string _fileTitle = "";
        private string _dialogTitle = "";
        /// <summary>
        /// Holds Color.Empty until a color is set or picked.
        /// </summary>
        private Color _color;
        private int _flags;
        private System.Drawing.Font _font = Control.DefaultFont;
        private bool _cancelError;
        private string _helpFile;
        private short _helpCommand;
        private string _helpKey;
        private int _HelpContext;

        private PrinterOrientationConstants _orientation;

        public string FileName
        {
            get
            {
                return _fileName;
            }
            set
            {
                openDiag.FileName = value;
                saveDiag.FileName = value;

                _fileName = value;
            }
        }

        public string Filter
        {
            get
            {
                return _filter;
            }
            set
            {
                openDiag.Filter = value;
                saveDiag.Filter = value;

                _filter = value;
            }
        }

        public string DefaultExt
        {
            get
            {
                return _defaultExt;
            }
            set
            {
                openDiag.DefaultExt = value;
                saveDiag.DefaultExt = value;

                _defaultExt = value;
            }
        }

        /// <summary>
        /// The getter returns the last value set, not the filter the user picked, because ShowOpen
        /// and ShowSave never copy FilterIndex back.
        /// </summary>
        public short FilterIndex
        {
            get
            {
                return (short)_filterIndex;
            }
            set
            {
                openDiag.FilterIndex = value;
                saveDiag.FilterIndex = value;

                _filterIndex = value;
            }
        }

        public string DialogTitle
        {
            get
            {
                return _dialogTitle;
            }
            set
            {
                openDiag.Title = value;
                saveDiag.Title = value;

                _dialogTitle = value;
            }
        }

        public string FileTitle
        {
            get
            {
                return _fileTitle;
            }
            set
            {
                // This overwrites the dialogs' FileName but not the _fileName field, so FileName
                // keeps reading its previous value until a dialog succeeds.
                openDiag.FileName = value;
                saveDiag.FileName = value;

                _fileTitle = value;
            }
        }

        public Color Color
        {
            get
            {
                return _color;
            }
            set
            {
                colorDiag.Color = value;
                _color = value;
            }
        }

        /// <summary>
        /// Stored only; no dialog option is set from it.
        /// </summary>
        public int Flags
        {
            get
            {
                return _flags;
            }
            set
            {
                _flags = value;
            }
        }

        public string FontName
        {
            get
            {
                // _font starts as the default control font until a font is set or chosen.
                return _font.Name;
            }
            set
            {
                // Each font setter replaces _font with the Utils helper's result built from the
                // current font and hands it to the font dialog. Setting FontName and then FontBold
                // therefore works on the font the first call produced.
                _font = Utils.FontChangeName(_font, value);
                fontDiag.Font = _font;
            }
        }

        public bool FontBold
        {
            get
            {
                return _font.Bold;
            }
            set
            {
                _font = Utils.FontChangeBold(_font, value);
                fontDiag.Font = _font;
            }
        }

        public bool FontItalic
        {
            get
            {
                return _font.Italic;
            }
            set
            {
                _font = Utils.FontChangeItalic(_font, value);
                fontDiag.Font = _font;
            }
        }

        public bool FontStrikeThru
        {
            get
            {
                return _font.Strikeout;
            }
            set
            {
                _font = Utils.FontChangeStrikeout(_font, value);
                fontDiag.Font = _font;
            }
        }

        public bool FontUnderLine
        {
            get
            {
                return _font.Underline;
            }
            set
            {
                _font = Utils.FontChangeUnderline(_font, value);
                fontDiag.Font = _font;
            }
        }

        public float FontSize
        {
            get
            {
                return _font.Size;
            }
            set
            {
                _font = Utils.FontChangeSize(_font, value);
                fontDiag.Font = _font;
            }
        }

        /// <summary>
        /// When true, cancelling any dialog shown through HasSuccess throws instead of returning
        /// quietly.
        /// </summary>
        public bool CancelError
        {
            get
            {
                return _cancelError;
            }
            set
            {
                _cancelError = value;
            }
        }

        /// <summary>
        /// No field of its own; both dialogs hold the value, and the getter reads the save dialog's
        /// copy.
        /// </summary>
        public string InitialDirectory
        {
            get
            {
                return saveDiag.InitialDirectory;
            }
            set
            {
                saveDiag.InitialDirectory = value;
                openDiag.InitialDirectory = value;
            }
        }

        public string HelpFile
        {
            get
            {
                return _helpFile;
            }
            set
            {
                _helpFile = value;
            }
        }

        public short HelpCommand
        {
            get
            {
                return _helpCommand;
            }
            set
            {
                _helpCommand = value;
            }
        }

        public string HelpKey
        {
            get
            {
                return _helpKey;
            }
            set
            {
                _helpKey = value;
            }
        }

        /// <summary>
        /// HelpCommand, HelpKey and HelpContext are only stored; ShowHelp uses HelpFile alone.
        /// </summary>
        public Int32 HelpContext
        {
            get
            {
                return _HelpContext;
            }
            set
            {
                _HelpContext = value;
            }
        }

        public PrinterOrientationConstants Orientation
        {
            get
            {
                return _orientation;
            }
            set
            {
                _orientation = value;
            }
        }

        private bool HasSuccess(System.Windows.Forms.CommonDialog dialog)
        {
            // Modal call. Any result other than OK, such as Cancel or Abort, is treated as a
            // cancel.
            System.Windows.Forms.DialogResult status = dialog.ShowDialog();

            // Check if it's ok to ignore all cancels
            if (status == System.Windows.Forms.DialogResult.OK)
            {
                return true;
            }
            else
            {
                if (_cancelError == true)
                {
                    // A plain Exception is thrown, so the calling Show method leaves its fields
                    // untouched.
                    throw new Exception("User cancelled common dialog");
                }

                return false;
            }
        }
                
        public void ShowOpen()
        {
            if (HasSuccess(openDiag) == true)
            {
                _fileName = openDiag.FileName;
                // FileTitle keeps only the name part; a path ending in report.txt gives
                // report.txt.
                _fileTitle = System.IO.Path.GetFileName(openDiag.FileName);
            }
        }

        public void ShowSave()
        {
            if (HasSuccess(saveDiag) == true)
            {
                _fileName = saveDiag.FileName;
                _fileTitle = System.IO.Path.GetFileName(saveDiag.FileName);
            }
            else
            {
                // Unlike ShowOpen, a cancelled save clears FileName, so callers can test it for
                // empty; FileTitle keeps its old value.
                _fileName = "";
            }
        }

        public void ShowColor()
        {
            if (HasSuccess(colorDiag) == true)
            {
                _color = colorDiag.Color;
            }
        }

        public void ShowFont()
        {
            if (HasSuccess(fontDiag) == true)
            {
                // The chosen font replaces _font, so every Font getter then reports the user's
                // choice.
                _font = fontDiag.Font;
            }
        }

        public void ShowHelp()
        {
            Help.ShowHelp(Form.ActiveForm, _helpFile);
        }

        public void ShowPrinter()
        {
            // Orientation only sets landscape on the default page before the dialog opens. Nothing
            // the user picks in the print dialog is read back into any property.
            printDiag.PrinterSettings.DefaultPageSettings.Landscape =
                (Orientation == PrinterOrientationConstants.cdlLandscape);

            if (HasSuccess(printDiag) == true)
            {
            }
        }
    }
}
