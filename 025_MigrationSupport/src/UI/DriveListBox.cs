/*
 * Presents the machine's drives in an owner-drawn, read-only drop-down that fills the control. The
 * constructor builds one item per drive at creation time, pairing display text with its DriveInfo.
 * It preselects the drive holding the start path and only then subscribes to selection changes,
 * which it re-raises as this control's SelectedIndexChanged. Drive reads and sets the selection by
 * drive root, and the control's height follows the combo box.
 */
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using MigrationSupport.UI.Properties;

namespace MigrationSupport.UI
{
    [DefaultEvent("SelectedIndexChanged")]
    public class DriveListBox : Control
    {
        private ComboBox _comb;

        public DriveListBox()
        {
            _comb = new ComboBox();
            _comb.Dock = DockStyle.Fill;
            // DropDownList stops typing arbitrary text, so every selected item is one of the drive
            // entries.
            _comb.DropDownStyle = ComboBoxStyle.DropDownList;
            _comb.DrawMode = DrawMode.OwnerDrawFixed;

            _comb.DrawItem += new DrawItemEventHandler(_comb_DrawItem);

            // The root of the start path is taken to match its drive, e.g.
            // "C:\\App" gives "c:\\", which is then matched against each drive name.
            string startPath = Path.GetPathRoot(GetStartPath()).ToLower();

            foreach (DriveInfo d in DriveInfo.GetDrives())
            {
                // Removes the backslash for display, so "C:\\" shows as "c:".
                var text = d.Name.ToLower().Replace("\\", "");

                if (d.DriveType == DriveType.Network)
                {
                    // For mapped drives, the network path is appended, giving e.g. "z:
                    // [\\\\server\\share]". A trailing backslash is stripped and an empty result
                    // adds nothing.
                    var uncPath = NativeMethods.GetUNCPath(d.Name).Trim();

                    if (uncPath.EndsWith("\\"))
                        uncPath = uncPath.Substring(0, uncPath.Length - 1);

                    if (uncPath != "")
                        text += " [" + uncPath + "]";
                }
                var newItem = new Link<DriveInfo>
                  {
                     Text = text,
                     Value = d
                  };

                _comb.Items.Add(newItem);

                // Both sides are lowercased roots such as "c:\\", so the match ignores case.
                if (startPath == d.Name.ToLower())
                    _comb.SelectedItem = newItem;
            }

            this.Controls.Add(_comb);
            // Attached after the initial selection, so preselecting the start drive does not raise
            // SelectedIndexChanged.
            _comb.SelectedIndexChanged += new EventHandler(_comb_SelectedIndexChanged);
        }

        void _comb_DrawItem(object sender, DrawItemEventArgs e)
        {
            // An index of -1 means there is no item to draw.
            if (e.Index < 0) return;
            var dr = _comb.Items[e.Index] as Link<DriveInfo>;

            e.DrawBackground();

            Image ImageFromRes = null;

            // Default covers fixed, RAM, unknown and no-root-directory drives with the hard drive
            // icon.
            switch (dr.Value.DriveType)
            {
                case DriveType.Removable:
                    ImageFromRes = Resources.DisketteDrive;
                    break;
                case DriveType.Network:
                    ImageFromRes = Resources.NetwordDrive;
                    break;
                case DriveType.CDRom:
                    ImageFromRes = Resources.DiscDrive;
                    break;
                default:
                    ImageFromRes = Resources.HardDrive;
                    break;
            }

            e.Graphics.DrawImage(ImageFromRes, e.Bounds.X + 2, e.Bounds.Y);

            // Text starts 20 pixels in, clear of the icon drawn at 2 pixels.
            e.Graphics.DrawString(dr.Text, e.Font, new SolidBrush(e.ForeColor), e.Bounds.X + 20, e.Bounds.Y);

            // The rectangle is drawn only when the state is exactly Focus, not when Focus is
            // combined with other flags.
            if (e.State == DrawItemState.Focus)
                e.DrawFocusRectangle();
        }

        public int ListCount
        {
            get { return _comb.Items.Count; }
        }

        /// <summary>
        /// Builds a fresh snapshot of the display texts, including any network path suffix, on each
        /// read.
        /// </summary>
        public ReadOnlyCollection<string> List
        {
            get
            {
                System.Collections.Generic.List<string> arr = new System.Collections.Generic.List<string>();
                foreach (Link<DriveInfo> dr in _comb.Items)
                {
                    arr.Add(dr.Text);
                }
                return new ReadOnlyCollection<string>(arr);
            }
        }

        #region SelectedIndexChanged
        public event EventHandler SelectedIndexChanged;
        void _comb_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (SelectedIndexChanged != null)
                SelectedIndexChanged(this, e);
        }
        #endregion

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public string Drive
        {
            get
            {
                // Returns the root such as "C:\\" and requires an item to be selected.
                return ((_comb.SelectedItem as Link<DriveInfo>).Value.RootDirectory.FullName);
            }
            set
            {
                if (value.Length > 0)
                {
                    // Only the first character is used, so "d:\\data" becomes DriveInfo("d").Name,
                    // i.e. "d:\\". An empty value, or a drive not in the list, leaves the
                    // selection unchanged.
                    var sValue = new DriveInfo(value.Substring(0, 1)).Name;

                    foreach (Link<DriveInfo> item in _comb.Items)
                    {
                        if (string.Equals(item.Value.Name, sValue, StringComparison.OrdinalIgnoreCase))
                        {
                            _comb.SelectedItem = item;
                            break;
                        }
                    }
                }
            }
        }

        protected override void OnSizeChanged(System.EventArgs e)
        {
            base.OnSizeChanged(e);
            // Keeps the control exactly as tall as the combo box whatever size is requested.
            this.Height = _comb.Height;
        }

        private string GetStartPath()
        {
            // Uses the current directory in the designer, and the application's startup folder at
            // run time.
            if (this.DesignMode)
                return Environment.CurrentDirectory;
            else
                return Application.StartupPath;
        }
    }

}
