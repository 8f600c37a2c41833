/*
 * Windows Forms control that shows a folder path in an owner-drawn list: the chain from the root
 * down to the current folder, then that folder's visible subfolders. Each item pairs display text,
 * whose leading spaces encode depth, with its DirectoryInfo. Setting Path rebuilds the list via
 * UpdatePath and then calls SelectPath, which raises SelectedIndexChanged, highlights the item for
 * the path and raises Change; double-clicking another folder goes through the same setter.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using System.IO;
using System.Drawing;
using MigrationSupport.UI.Properties;
using System.Collections.ObjectModel;
using System.ComponentModel;

namespace MigrationSupport.UI
{
    [DefaultEvent("SelectedIndexChanged")]
    public class DirListBox: Control
    {
        private ListBox _list;
        private string _path;

        public event EventHandler SelectedIndexChanged;

        public event EventHandler Change;

        public DirListBox(): base()
        {
            _list = new ListBox();
            _path = "";
            // Assigned to the field rather than through Path, so the first fill by UpdatePath
            // raises no events and selects nothing.
            _path = GetStartPath();

            _list.DrawMode = DrawMode.OwnerDrawVariable;
            UpdatePath();
            _list.Dock = DockStyle.Fill;
            Controls.Add(_list);
            _list.DrawItem += new DrawItemEventHandler(_list_DrawItem);
            _list.MeasureItem += new MeasureItemEventHandler(_list_MeasureItem);
            _list.MouseDoubleClick += new MouseEventHandler(_list_MouseDoubleClick);
        }

        void _list_MouseDoubleClick(object sender, MouseEventArgs e)
        {
            if (e.Button == MouseButtons.Left)
            {
                // Finds the clicked item by testing each item's bounds against the mouse position;
                // a click on no item does nothing.
                for (int i = 0; i < _list.Items.Count; i++)
                {
                    Rectangle rec = _list.GetItemRectangle(i);
                    if (rec.Contains(e.Location))
                    {
                        Link<DirectoryInfo> info = (Link<DirectoryInfo>)_list.Items[i];
                        if (Path != info.Value.FullName)
                            SelectPath(info.Value.FullName);
                        break;
                    }
                }
            }
        }

        public ReadOnlyCollection<string> Items
        {
            get
            {
                return new ReadOnlyCollection<string>(_list.Items.Cast<Link<DirectoryInfo>>().Select(s=>s.Text).ToList());
            }
        }

        public int SelectedIndex
        {
            get { return _list.SelectedIndex; }
        }

        private void SelectPath(string path)
        {
            // A different path is handed to the setter, which rebuilds the list and calls back
            // here with an equal path, so the events and selection run once, on that second call.
            if (Path != path)
            {
                Path = path;
                return;
            }
            if (SelectedIndexChanged != null)
                SelectedIndexChanged(this, EventArgs.Empty);

            for (int i = 0; i < _list.Items.Count; i++)
            {
                Link<DirectoryInfo> info = (Link<DirectoryInfo>)_list.Items[i];
                if (info.Value.FullName == Path)
                {
                    _list.SelectedIndex = i;
                    break;
                }
            }

            if (Change != null)
                Change(this, EventArgs.Empty);
        }

        private void _list_MeasureItem(object sender, MeasureItemEventArgs e)
        {
            SizeF size = e.Graphics.MeasureString(_list.Items[e.Index].ToString(), _list.Font);

            // Rows are at least 15 pixels high and 20 pixels wider than the text, leaving room for
            // the folder image drawn to its left.
            e.ItemHeight = Math.Max((int)size.Height, 15);
            e.ItemWidth = 20 + (int)size.Width;
        }

        private void _list_DrawItem(object sender, DrawItemEventArgs e)
        {
            if (e.Index > -1)
            {
                // Extract the text from the ListBox
                string text = _list.Items[e.Index].ToString();

                // Calculate the indentation based on the leading spaces
                int indent = text.IndexOf(text.Trim());

                // Calculate the number of pixels for the inset
                string srep = text.Substring(0, indent);
                Point pt = e.Bounds.Location;
                SizeF ms = e.Graphics.MeasureString(" ", _list.Font);
                // Shifts the row right by one space width per leading space plus 2 pixels, so with
                // a 4-pixel space an item with three leading spaces starts 14 pixels in.
                pt.X += Math.Max((int)(ms.Width * srep.Length) + 2, 0);

                // Draw the background 
                e.DrawBackground();

                // Get the image to display (depends on whether the string contains a '-') 
                Image img = Resources.ClosedFolder;
                text = text.Trim();
                // Index 0 is the root and dash-marked items are the other ancestors, so the whole
                // path shows open folders while subfolders show closed ones.
                if (text.StartsWith("-") || e.Index == 0)
                {
                    img = Resources.OpenFolder;
                    if (text.StartsWith("-"))
                        text = text.Substring(1);
                }

                // Draw
                e.Graphics.DrawString(text, _list.Font, new SolidBrush(e.ForeColor), pt.X + 17, pt.Y);
                e.Graphics.DrawImage(img, pt);

                if (e.State == DrawItemState.Focus)
                    e.DrawFocusRectangle();
            }
        }

        private void UpdatePath()
        {
            _list.Items.Clear();

            DirectoryInfo di = new DirectoryInfo(_path);
            DirectoryInfo temp = di;
            List<Link<DirectoryInfo>> strs = new List<Link<DirectoryInfo>>();
            while (temp != null)
            {
                strs.Add(new Link<DirectoryInfo>() { Text = temp.Name, Value = temp });
                temp = temp.Parent;
            }

            // The list was built from the current folder upward, so walking it backwards puts the
            // root first; for C:\a\b the root is added bare, a becomes " -a" and b becomes "  -b".
            for (int i = strs.Count - 1; i >= 0; i--)
            {
                if (i != strs.Count - 1)
                {
                    strs[i].Text = new string(' ', (strs.Count - i) - 1) + "-" + strs[i].Text;
                }
                _list.Items.Add(strs[i]);
            }

            DirectoryInfo[] infos = new DirectoryInfo[] { };
            // If listing subfolders fails, for example when access is denied, the list keeps just
            // the ancestor chain.
            try
            {
                infos = di.GetDirectories();
            }
            catch (Exception) { }
            foreach (DirectoryInfo info in infos)
            {
                if (!info.Attributes.HasFlag(FileAttributes.Hidden))
                    _list.Items.Add(new Link<DirectoryInfo>() { Text = new string(' ', strs.Count + 1) + info.Name, Value = info });
            }
        }

        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public string Path
        {
            get { return _path; }
            set
            {
                if (_path != value)
                {
                    _path = value;
                    UpdatePath();

                    SelectPath(_path);
                }
            }
        }

        private string GetStartPath()
        {
            // In the designer the current directory is used, at run time the folder the executable
            // started from.
            return this.DesignMode ? Environment.CurrentDirectory : Application.StartupPath;
        }
    }
}
