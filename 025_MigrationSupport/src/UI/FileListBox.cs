/*
 * Shows the non-hidden files of a folder in a docked inner ListBox and reloads the list whenever
 * Path or Pattern changes. Each entry is a Link pairing the file name shown with its FileInfo. The
 * list's selection index and text are passed through, and SelectedIndexChanged is raised with this
 * control as the sender.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using System.Collections.ObjectModel;
using System.Linq;
using System.Collections;
using System.IO;
using System.Collections.Generic;

namespace MigrationSupport.UI
{
	[DefaultEvent("SelectedIndexChanged")]
	public class FileListBox : Control
	{
		private string _path = "";
		private string _pattern = "";
		
		private ListBox _list = (new ListBox() as ListBox);

		public FileListBox()
		{
			// Loads the start folder before the ListBox is docked and wired, so the first listing
			// happens during construction.
			_path = GetStartPath();
			UpdateFiles();

			_list.Dock = DockStyle.Fill;
			_list.SelectedIndexChanged += _list_SelectedIndexChanged;

			Controls.Add(_list);
		}

        public event EventHandler SelectedIndexChanged;

		private void _list_SelectedIndexChanged(object sender, EventArgs e)
		{
			if(SelectedIndexChanged != null)
			{
				SelectedIndexChanged(this, e);
			}
		}

		protected override void OnSizeChanged(EventArgs e)
		{
			base.OnSizeChanged(e);
			if(_list.IntegralHeight)
			{
				// With IntegralHeight the ListBox can round its height to whole items, and the
				// outer control copies that height.
				Height = _list.Height;
			}
		}

		private void UpdateFiles()
		{
			// An empty pattern means all files, so "*" is used.
			var pattern = _pattern == "" ? "*" : _pattern;
			_list.Items.Clear();
			FileInfo[] files = new FileInfo[] { };
			// Any failure to read the folder, such as a missing path, leaves files empty and the
			// list cleared.
			try
			{
				var di = new DirectoryInfo(_path);
				files = di.GetFiles(pattern);
			}
			catch (Exception)
			{
				// catch non-existent folders
			}
			foreach (FileInfo file in files)
			{
				if(!file.Attributes.HasFlag(FileAttributes.Hidden))
				{
					_list.Items.Add(new Link<FileInfo> {
						Text = file.Name,
						Value = file							
					});
				}
			}
		}

        public string Pattern
		{
			get
			{
				return _pattern;
			}
			set
			{
				string value0 = value;
				_pattern = value0;
				this.UpdateFiles();
			}
		}

		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public string Path
		{
			get
			{
				return _path;
			}
			set
			{
				string value0 = value;
				_path = value0;
				this.UpdateFiles();
			}
		}

		public bool IntegralHeight
		{
			get
			{
				return _list.IntegralHeight;
			}
			set
			{
				bool value0 = value;
				_list.IntegralHeight = value0;
			}
		}

		public ReadOnlyCollection<string> Items
		{
			get
			{
				// The cast assumes every item is a Link<FileInfo>, and UpdateFiles adds nothing
				// else.
				IEnumerable<Link<FileInfo>> list = _list.Items.Cast<Link<FileInfo>>();

				ReadOnlyCollection<string> ret = new ReadOnlyCollection<string>(
					list.Select(s => s.Text).ToList()
				);
				return ret;
			}
		}

		public int SelectedIndex
		{
			get
			{
				return _list.SelectedIndex;
			}
		}

		private string GetStartPath()
		{
			// The designer uses the current directory; at run time the application's startup
			// folder is used.
			return this.DesignMode ? System.Environment.CurrentDirectory : System.Windows.Forms.Application.StartupPath;
		}

        public SelectionMode MultiSelect
		{
			get
			{
				return _list.SelectionMode;
			}
			set
			{
				SelectionMode value0 = value;
				_list.SelectionMode = value0;
			}
		}

        public string FileName
		{
			get
			{
				// ListBox.Text gives the text of the selected item, which here is the file name.
				return _list.Text;
			}
		}
	}
}
