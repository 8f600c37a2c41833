/*
 * Acts as a Windows Forms extender that adds DataSource and DataField properties to bindable
 * controls and turns each pair into a data binding. Every setter records its value in a
 * per-control dictionary and then rebuilds that control's binding through TrappedTryUpdateBinding,
 * which stores any exception in _errors instead of throwing. Recordset sources share one
 * BindingSource per recordset in _bindingSources. The recordset's MoveComplete event moves that
 * BindingSource to the recordset's RowIndex, so every control bound to it follows the current row.
 * The bound property is chosen by reflection from the control's attributes, with Text as the
 * fallback.
 */
using System;
using System.Collections.ObjectModel;
using System.Collections.Generic;
using System.Windows.Forms;
using System.ComponentModel;
using System.Reflection;
using MigrationSupport.DataLib.SqlClient;

namespace MigrationSupport.UI
{
    [ProvideProperty("DataSource", typeof(Control))]
    [ProvideProperty("DataField", typeof(Control))]
    public class DataSourcer : Component, IExtenderProvider
	{
        public DataSourcer()
        {
        }

        public DataSourcer(IContainer container)
        {
            container.Add(this);
        }

        private Dictionary<Control, String> _dataFields = new Dictionary<Control, string>();
        private Dictionary<Control, IListSource> _dataSources = new Dictionary<Control, IListSource>();
        /// <summary>
        /// One BindingSource per Recordset, shared by every control bound to that recordset.
        /// </summary>
        private Dictionary<object, BindingSource> _bindingSources = new Dictionary<object, BindingSource>();
        /// <summary>
        /// Holds the last binding exception per control; entries are added or overwritten but never
        /// removed here, so a later successful binding leaves the old error in place.
        /// </summary>
        private Dictionary<Control, Exception> _errors = new Dictionary<Control, Exception>();
        
        /// <summary>
        /// Builds a new snapshot on every read, so errors recorded later do not appear in a
        /// collection already returned.
        /// </summary>
        public ReadOnlyCollection<KeyValuePair<Control, Exception>> Errors
        {
            get
            {
                List<KeyValuePair<Control, Exception>> list = new List<KeyValuePair<Control, Exception>>();

                foreach (var key in _errors.Keys)
                {
                    list.Add(new KeyValuePair<Control, Exception>(key, _errors[key]));
                }

                ReadOnlyCollection<KeyValuePair<Control, Exception>> ret
                        = new ReadOnlyCollection<KeyValuePair<Control, Exception>>(list);
                return ret;
            }
        }

		public bool CanExtend(Object extendee)
        {
            // Limits the extender to controls that implement IBindableComponent.
            return ((extendee is IBindableComponent) && (extendee is Control)) && !(extendee is DataSourcer);
        }

        public String GetDataField(Control control)
		{
			string ret;
            bool b = this._dataFields.ContainsKey(control);
			if(b)
			{
				ret = _dataFields[control];
			}
			else
			{
				ret = "";
			}
            return ret;
        }

        /// <summary>
        /// An empty or null field is first stored and then removed, so GetDataField falls back to
        /// an empty string and the control ends up unbound.
        /// </summary>
        public void SetDataField(Control control, String field)
		{
			bool b = this._dataFields.ContainsKey(control);
			if(b)
			{
				this._dataFields[control] = field;
			}
			else
			{
				this._dataFields.Add(control, field);
			}
			b = string.IsNullOrEmpty(field);
			if(b)
			{
				this._dataFields.Remove(control);
			}
			this.TrappedTryUpdateBinding(control);
        }

        public IListSource GetDataSource(Control control)
		{
			IListSource ret;
            bool b = this._dataSources.ContainsKey(control);
			if(b)
			{
				ret = _dataSources[control];
			}
			else
			{
				ret = null;
			}
            return ret;
        }

        public void SetDataSource(Control control, IListSource source)
		{
			bool b = this._dataSources.ContainsKey(control);
			if(b)
			{
				this._dataSources[control] = source;
			}
			else
			{
				this._dataSources.Add(control, source);
			}
			// A null source keeps its null entry in _dataSources but drops the control's
			// DataField, so assigning a new source later needs the field set again.
			b = object.Equals(source, null);
			if(b)
			{
				this._dataFields.Remove(control);
			}
			this.TrappedTryUpdateBinding(control);
        }
        
        /// <summary>
        /// Binding failures, such as an unknown member name or a reflection error, are kept in
        /// Errors, so setting DataSource or DataField does not throw for them.
        /// </summary>
        public void TrappedTryUpdateBinding(Control control)
		{
			try
			{
				this.TryUpdateBinding(control);
			}
			catch (Exception exception)
			{
				bool b = this._errors.ContainsKey(control);
				if(!b)
				{
					this._errors.Add(control, null);
				}
				this._errors[control] = exception;
			}
        }

		public void TryUpdateBinding(Control control)
		{
			var ds = this.GetDataSource(control);
			var field = this.GetDataField(control);

			// Binding needs both values. For example, a source with an empty field clears any old
			// binding but adds none.
			bool bound = (ds != null) && !string.IsNullOrEmpty(field);

			// Existing bindings are removed first. When the current source is a Recordset, the
			// MoveComplete handler is detached and its shared BindingSource is dropped, unless
			// another control with bindings still uses that source.
			if(control.DataBindings.Count > 0)
			{
				control.DataBindings.Clear();
				if(ds is Recordset)
				{
					var myrecordset = ds as Recordset;
					myrecordset.MoveComplete -= rec_MoveComplete;
					if(_bindingSources.ContainsKey(ds) && !IsBoundByOther(control, ds))
					{
						_bindingSources.Remove(ds);
					}					
				}
			}

			if(bound)
			{
				// Forces the control to be created before binding; if the reflected method is
				// missing, the resulting exception ends up in Errors.
				CreateControl(control);
				var member = this.GetProperty(control);
				if(ds is Recordset)
				{
					var myrecordset = ds as Recordset;
					myrecordset.MoveComplete += rec_MoveComplete;
					BindingSource source = new BindingSource();
					// The first control bound to a recordset creates and registers the
					// BindingSource; later controls reuse it, so they all share one position.
					if(!_bindingSources.ContainsKey(ds))
					{
						source.DataSource = ds;
						_bindingSources.Add(ds, source);
					}
					else
					{
						source = _bindingSources[ds];
					}

					
					control.DataBindings.Add(member, source, field, true, DataSourceUpdateMode.OnPropertyChanged);
					// Calling the handler directly sets the starting position to the recordset's
					// current RowIndex.
					rec_MoveComplete(myrecordset, EventArgs.Empty);
				}
				else
				{
					control.DataBindings.Add(member, ds, field, true, DataSourceUpdateMode.OnPropertyChanged);
				}
				control.Refresh();
			}
		}

		/// <summary>
		/// Returns true when another control has the same stored source and currently has bindings.
		/// </summary>
		private bool IsBoundByOther(Control control, object ds)
		{
			foreach (var pair in _dataSources)
			{
				if (pair.Key != control && object.Equals(pair.Value, ds) && pair.Key.DataBindings.Count > 0)
				{
					return true;
				}
			}
			return false;
		}

		private static void CreateControl(Control control)
		{
			var createControlMethod = control.GetType().GetMethod("CreateControl", BindingFlags.Instance | BindingFlags.NonPublic);
			createControlMethod.Invoke(control, new object[] { true });
		}

		void rec_MoveComplete(object sender, EventArgs e)
		{
			var recordset = sender as Recordset;
			if(recordset != null)
			{
				// Throws KeyNotFoundException if no BindingSource is registered for this
				// recordset.
				var source = _bindingSources[recordset];
				source.Position = recordset.RowIndex;
			}
		}

		/// <summary>
		/// Resolves the property to bind in three steps: the DefaultBindingProperty attribute, then
		/// the DefaultMember attribute, then a member named Text. Returns an empty string if none
		/// of them match.
		/// </summary>
		public string GetProperty(Control control)
		{
			string ret = this.GetDefaultBindingName(control);
			if(ret == "")
			{
				ret = this.GetDefaultMemberName(control);
				
			}
			if(ret == "")
			{
				ret = this.GetTypeProperty(control, "Text");
			}
			return ret;
		}

		public string GetTypeProperty(Control control, String findName)
		{
			string ret;
			// GetMember matches any kind of member with exactly this name, and the first match's
			// name is returned.
			var members = control.GetType().GetMember(findName);
			if(members.Length > 0)
			{
				ret = members[0].Name;
			}
			else
			{
				ret = "";
			}
			return ret;
		}

		public string GetDefaultBindingName(Control control)
		{
			var type = control.GetType();
            // inherit is false, so only attributes declared on the control's own runtime type
            // count; a subclass without its own attribute falls through to the next step.
            var attributes = type.GetCustomAttributes(typeof(DefaultBindingPropertyAttribute), false);
			DefaultBindingPropertyAttribute attribute;
			MemberInfo[] infolist;
			string ret;
			if(attributes.Length > 0)
			{
				attribute = (DefaultBindingPropertyAttribute)attributes[0];
				infolist = type.GetMember(attribute.Name);
				if(infolist.Length > 0)
				{
					ret = infolist[0].Name;
					return ret;
				}
			}
			ret = "";
			return ret;
		}

        public string GetDefaultMemberName(Control control)
		{
			var type = control.GetType();
			var attributes = type.GetCustomAttributes(typeof(DefaultMemberAttribute), false);
			DefaultMemberAttribute attribute;
			MemberInfo[] infolist;
			string ret;
			if(attributes.Length > 0)
			{
				attribute = (DefaultMemberAttribute)attributes[0];
				infolist = type.GetMember(attribute.MemberName);
				if(infolist.Length > 0)
				{
					ret = infolist[0].Name;
					return ret;
				}
			}
			ret = "";
			return ret;
		}
    }
}
