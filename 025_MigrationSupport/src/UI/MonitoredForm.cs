/*
 * Wraps a Windows Forms form so that reading or writing its public properties and calling its
 * public methods raises a notification just before and just after the inherited member runs. Every
 * wrapper except Dispose and Hide follows the same path. It calls InvokeBeforeProperty or
 * InvokeBeforeMethod, forwards to base, then calls the matching After method, which hands the
 * member name and an extra string to the handlers subscribed to BeforeBaseTouched or
 * AfterBaseTouched. Property wrappers pass "get" or "set" as the extra string, and method wrappers
 * pass an empty string. The only state the class adds is its two handler fields, which are updated
 * without locks through compare-and-swap loops.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using System.ComponentModel;

namespace MigrationSupport.UI {
	/// <summary>
	/// Most members below are declared virtual with the same signature as an inherited member,
	/// which hides that member instead of replacing it. Such a wrapper is reached only when the
	/// call's compile-time type is MonitoredForm or a subclass. Code holding a Form or Control
	/// reference, including the framework's own internal calls, goes straight to the base. Members
	/// marked override, such as Text, BackColor, AutoSize and ToString, replace the base member for
	/// every caller, so their notifications also fire when inherited code uses them.
	/// </summary>
	public class MonitoredForm : System.Windows.Forms.Form {

		#region Public Properties

		/// <summary>
		/// Each property access raises one before-notification and one after-notification, tagged
		/// with the property name and "get" or "set". With one handler on each event, reading
		/// AcceptButton once produces exactly two handler calls, both carrying "AcceptButton" and
		/// "get".
		/// </summary>
		public virtual System.Windows.Forms.IButtonControl AcceptButton {
			get {
				// Nothing here catches exceptions. If a before-handler throws, the exception
				// propagates and the base member is never read, so the access stops before the
				// inherited property is touched.
				InvokeBeforeProperty("AcceptButton", "get");
				// The value is kept in a local so the after-notification can fire once the base
				// read has finished but before the value is returned. Handlers learn that the
				// access happened, not what value it produced.
				var res = base.AcceptButton;
				// Not reached when the base getter throws, so subscribers can see a
				// before-notification with no matching after-notification.
				InvokeAfterProperty("AcceptButton", "get");
				return res;
			}
			// The setter brackets the assignment the same way. The value reaches the base
			// unchanged, so any checking or conversion of it is left to the inherited setter.
			set {
				InvokeBeforeProperty("AcceptButton", "set");
				base.AcceptButton = value;
				InvokeAfterProperty("AcceptButton", "set");
			}
		}

		public virtual string AccessibleDefaultActionDescription {
			get {
				InvokeBeforeProperty("AccessibleDefaultActionDescription", "get");
				var res = base.AccessibleDefaultActionDescription;
				InvokeAfterProperty("AccessibleDefaultActionDescription", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("AccessibleDefaultActionDescription", "set");
				base.AccessibleDefaultActionDescription = value;
				InvokeAfterProperty("AccessibleDefaultActionDescription", "set");
			}
		}

		public virtual string AccessibleDescription {
			get {
				InvokeBeforeProperty("AccessibleDescription", "get");
				var res = base.AccessibleDescription;
				InvokeAfterProperty("AccessibleDescription", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("AccessibleDescription", "set");
				base.AccessibleDescription = value;
				InvokeAfterProperty("AccessibleDescription", "set");
			}
		}

		public virtual string AccessibleName {
			get {
				InvokeBeforeProperty("AccessibleName", "get");
				var res = base.AccessibleName;
				InvokeAfterProperty("AccessibleName", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("AccessibleName", "set");
				base.AccessibleName = value;
				InvokeAfterProperty("AccessibleName", "set");
			}
		}

		public virtual System.Windows.Forms.AccessibleRole AccessibleRole {
			get {
				InvokeBeforeProperty("AccessibleRole", "get");
				var res = base.AccessibleRole;
				InvokeAfterProperty("AccessibleRole", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("AccessibleRole", "set");
				base.AccessibleRole = value;
				InvokeAfterProperty("AccessibleRole", "set");
			}
		}

		/// <summary>
		/// The base setter decides whether the given control is acceptable. If it rejects it with
		/// an exception, subscribers have already seen the before-set notification and the
		/// after-set one is skipped.
		/// </summary>
		public virtual System.Windows.Forms.Control ActiveControl {
			get {
				InvokeBeforeProperty("ActiveControl", "get");
				var res = base.ActiveControl;
				InvokeAfterProperty("ActiveControl", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("ActiveControl", "set");
				base.ActiveControl = value;
				InvokeAfterProperty("ActiveControl", "set");
			}
		}

		/// <summary>
		/// Read-only wrappers such as this one only ever report "get", because there is no setter
		/// to bracket.
		/// </summary>
		public virtual System.Windows.Forms.Form ActiveMdiChild {
			get {
				InvokeBeforeProperty("ActiveMdiChild", "get");
				var res = base.ActiveMdiChild;
				InvokeAfterProperty("ActiveMdiChild", "get");
				return res;
			}
		}

		public virtual bool AllowDrop {
			get {
				InvokeBeforeProperty("AllowDrop", "get");
				var res = base.AllowDrop;
				InvokeAfterProperty("AllowDrop", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("AllowDrop", "set");
				base.AllowDrop = value;
				InvokeAfterProperty("AllowDrop", "set");
			}
		}

		public virtual bool AllowTransparency {
			get {
				InvokeBeforeProperty("AllowTransparency", "get");
				var res = base.AllowTransparency;
				InvokeAfterProperty("AllowTransparency", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("AllowTransparency", "set");
				base.AllowTransparency = value;
				InvokeAfterProperty("AllowTransparency", "set");
			}
		}

		public virtual System.Windows.Forms.AnchorStyles Anchor {
			get {
				InvokeBeforeProperty("Anchor", "get");
				var res = base.Anchor;
				InvokeAfterProperty("Anchor", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("Anchor", "set");
				base.Anchor = value;
				InvokeAfterProperty("Anchor", "set");
			}
		}

		/// <summary>
		/// Because this member overrides, inherited code that reads AutoScaleBaseSize through a
		/// Form reference also passes through these notifications, not only calls made from user
		/// code.
		/// </summary>
		public override System.Drawing.Size AutoScaleBaseSize {
			get {
				InvokeBeforeProperty("AutoScaleBaseSize", "get");
				var res = base.AutoScaleBaseSize;
				InvokeAfterProperty("AutoScaleBaseSize", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("AutoScaleBaseSize", "set");
				base.AutoScaleBaseSize = value;
				InvokeAfterProperty("AutoScaleBaseSize", "set");
			}
		}

		/// <summary>
		/// The base compares this value with CurrentAutoScaleDimensions when scaling. Those
		/// comparisons happen inside the base and are not announced; only explicit reads and writes
		/// through this wrapper are.
		/// </summary>
		public virtual System.Drawing.SizeF AutoScaleDimensions {
			get {
				InvokeBeforeProperty("AutoScaleDimensions", "get");
				var res = base.AutoScaleDimensions;
				InvokeAfterProperty("AutoScaleDimensions", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("AutoScaleDimensions", "set");
				base.AutoScaleDimensions = value;
				InvokeAfterProperty("AutoScaleDimensions", "set");
			}
		}

		public virtual System.Windows.Forms.AutoScaleMode AutoScaleMode {
			get {
				InvokeBeforeProperty("AutoScaleMode", "get");
				var res = base.AutoScaleMode;
				InvokeAfterProperty("AutoScaleMode", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("AutoScaleMode", "set");
				base.AutoScaleMode = value;
				InvokeAfterProperty("AutoScaleMode", "set");
			}
		}

		public override bool AutoScroll {
			get {
				InvokeBeforeProperty("AutoScroll", "get");
				var res = base.AutoScroll;
				InvokeAfterProperty("AutoScroll", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("AutoScroll", "set");
				base.AutoScroll = value;
				InvokeAfterProperty("AutoScroll", "set");
			}
		}

		public virtual System.Drawing.Size AutoScrollMargin {
			get {
				InvokeBeforeProperty("AutoScrollMargin", "get");
				var res = base.AutoScrollMargin;
				InvokeAfterProperty("AutoScrollMargin", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("AutoScrollMargin", "set");
				base.AutoScrollMargin = value;
				InvokeAfterProperty("AutoScrollMargin", "set");
			}
		}

		public virtual System.Drawing.Size AutoScrollMinSize {
			get {
				InvokeBeforeProperty("AutoScrollMinSize", "get");
				var res = base.AutoScrollMinSize;
				InvokeAfterProperty("AutoScrollMinSize", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("AutoScrollMinSize", "set");
				base.AutoScrollMinSize = value;
				InvokeAfterProperty("AutoScrollMinSize", "set");
			}
		}

		public virtual System.Drawing.Point AutoScrollOffset {
			get {
				InvokeBeforeProperty("AutoScrollOffset", "get");
				var res = base.AutoScrollOffset;
				InvokeAfterProperty("AutoScrollOffset", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("AutoScrollOffset", "set");
				base.AutoScrollOffset = value;
				InvokeAfterProperty("AutoScrollOffset", "set");
			}
		}

		/// <summary>
		/// The base uses different sign conventions for reading and writing. A form scrolled 40
		/// pixels down reports a Y of -40, while scrolling there is requested by setting a Y of 40.
		/// The wrapper forwards both unchanged.
		/// </summary>
		public virtual System.Drawing.Point AutoScrollPosition {
			get {
				InvokeBeforeProperty("AutoScrollPosition", "get");
				var res = base.AutoScrollPosition;
				InvokeAfterProperty("AutoScrollPosition", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("AutoScrollPosition", "set");
				base.AutoScrollPosition = value;
				InvokeAfterProperty("AutoScrollPosition", "set");
			}
		}

		public override bool AutoSize {
			get {
				InvokeBeforeProperty("AutoSize", "get");
				var res = base.AutoSize;
				InvokeAfterProperty("AutoSize", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("AutoSize", "set");
				base.AutoSize = value;
				InvokeAfterProperty("AutoSize", "set");
			}
		}

		public virtual System.Windows.Forms.AutoSizeMode AutoSizeMode {
			get {
				InvokeBeforeProperty("AutoSizeMode", "get");
				var res = base.AutoSizeMode;
				InvokeAfterProperty("AutoSizeMode", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("AutoSizeMode", "set");
				base.AutoSizeMode = value;
				InvokeAfterProperty("AutoSizeMode", "set");
			}
		}

		public override System.Windows.Forms.AutoValidate AutoValidate {
			get {
				InvokeBeforeProperty("AutoValidate", "get");
				var res = base.AutoValidate;
				InvokeAfterProperty("AutoValidate", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("AutoValidate", "set");
				base.AutoValidate = value;
				InvokeAfterProperty("AutoValidate", "set");
			}
		}

		/// <summary>
		/// As an override, BackColor notifications fire whenever inherited Control or Form code
		/// reads the colour through virtual dispatch, not only when user code does. A subscriber
		/// may therefore see get notifications it did not trigger itself.
		/// </summary>
		public override System.Drawing.Color BackColor {
			get {
				InvokeBeforeProperty("BackColor", "get");
				var res = base.BackColor;
				InvokeAfterProperty("BackColor", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("BackColor", "set");
				base.BackColor = value;
				InvokeAfterProperty("BackColor", "set");
			}
		}

		public virtual System.Drawing.Image BackgroundImage {
			get {
				InvokeBeforeProperty("BackgroundImage", "get");
				var res = base.BackgroundImage;
				InvokeAfterProperty("BackgroundImage", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("BackgroundImage", "set");
				base.BackgroundImage = value;
				InvokeAfterProperty("BackgroundImage", "set");
			}
		}

		public virtual System.Windows.Forms.ImageLayout BackgroundImageLayout {
			get {
				InvokeBeforeProperty("BackgroundImageLayout", "get");
				var res = base.BackgroundImageLayout;
				InvokeAfterProperty("BackgroundImageLayout", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("BackgroundImageLayout", "set");
				base.BackgroundImageLayout = value;
				InvokeAfterProperty("BackgroundImageLayout", "set");
			}
		}

		public virtual System.Windows.Forms.BindingContext BindingContext {
			get {
				InvokeBeforeProperty("BindingContext", "get");
				var res = base.BindingContext;
				InvokeAfterProperty("BindingContext", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("BindingContext", "set");
				base.BindingContext = value;
				InvokeAfterProperty("BindingContext", "set");
			}
		}

		/// <summary>
		/// The base computes Bottom as Top plus Height, so a form at Top 50 with Height 400 reports
		/// 450. No separate Top or Height notification accompanies it, because the base reads its
		/// own state without going through those wrappers.
		/// </summary>
		public virtual int Bottom {
			get {
				InvokeBeforeProperty("Bottom", "get");
				var res = base.Bottom;
				InvokeAfterProperty("Bottom", "get");
				return res;
			}
		}

		/// <summary>
		/// Setting Bounds moves and resizes in one step. The base applies it without passing
		/// through the Location, Size, Left, Top, Width or Height wrappers, so subscribers see only
		/// the Bounds pair of notifications.
		/// </summary>
		public virtual System.Drawing.Rectangle Bounds {
			get {
				InvokeBeforeProperty("Bounds", "get");
				var res = base.Bounds;
				InvokeAfterProperty("Bounds", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("Bounds", "set");
				base.Bounds = value;
				InvokeAfterProperty("Bounds", "set");
			}
		}

		public virtual System.Windows.Forms.IButtonControl CancelButton {
			get {
				InvokeBeforeProperty("CancelButton", "get");
				var res = base.CancelButton;
				InvokeAfterProperty("CancelButton", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("CancelButton", "set");
				base.CancelButton = value;
				InvokeAfterProperty("CancelButton", "set");
			}
		}

		public virtual bool CanFocus {
			get {
				InvokeBeforeProperty("CanFocus", "get");
				var res = base.CanFocus;
				InvokeAfterProperty("CanFocus", "get");
				return res;
			}
		}

		public virtual bool CanSelect {
			get {
				InvokeBeforeProperty("CanSelect", "get");
				var res = base.CanSelect;
				InvokeAfterProperty("CanSelect", "get");
				return res;
			}
		}

		public virtual bool Capture {
			get {
				InvokeBeforeProperty("Capture", "get");
				var res = base.Capture;
				InvokeAfterProperty("Capture", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("Capture", "set");
				base.Capture = value;
				InvokeAfterProperty("Capture", "set");
			}
		}

		public virtual bool CausesValidation {
			get {
				InvokeBeforeProperty("CausesValidation", "get");
				var res = base.CausesValidation;
				InvokeAfterProperty("CausesValidation", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("CausesValidation", "set");
				base.CausesValidation = value;
				InvokeAfterProperty("CausesValidation", "set");
			}
		}

		public virtual System.Drawing.Rectangle ClientRectangle {
			get {
				InvokeBeforeProperty("ClientRectangle", "get");
				var res = base.ClientRectangle;
				InvokeAfterProperty("ClientRectangle", "get");
				return res;
			}
		}

		/// <summary>
		/// ClientSize excludes borders and caption, so setting it changes the outer Size by the
		/// non-client margins. That derived change is made inside the base and raises no Size
		/// notification.
		/// </summary>
		public virtual System.Drawing.Size ClientSize {
			get {
				InvokeBeforeProperty("ClientSize", "get");
				var res = base.ClientSize;
				InvokeAfterProperty("ClientSize", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("ClientSize", "set");
				base.ClientSize = value;
				InvokeAfterProperty("ClientSize", "set");
			}
		}

		/// <summary>
		/// CompanyName, ProductName and ProductVersion are read by the base from assembly-level
		/// information. The wrappers add nothing but the notifications around that read.
		/// </summary>
		public virtual string CompanyName {
			get {
				InvokeBeforeProperty("CompanyName", "get");
				var res = base.CompanyName;
				InvokeAfterProperty("CompanyName", "get");
				return res;
			}
		}

		public virtual System.ComponentModel.IContainer Container {
			get {
				InvokeBeforeProperty("Container", "get");
				var res = base.Container;
				InvokeAfterProperty("Container", "get");
				return res;
			}
		}

		public virtual bool ContainsFocus {
			get {
				InvokeBeforeProperty("ContainsFocus", "get");
				var res = base.ContainsFocus;
				InvokeAfterProperty("ContainsFocus", "get");
				return res;
			}
		}

		public virtual System.Windows.Forms.ContextMenu ContextMenu {
			get {
				InvokeBeforeProperty("ContextMenu", "get");
				var res = base.ContextMenu;
				InvokeAfterProperty("ContextMenu", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("ContextMenu", "set");
				base.ContextMenu = value;
				InvokeAfterProperty("ContextMenu", "set");
			}
		}

		public virtual System.Windows.Forms.ContextMenuStrip ContextMenuStrip {
			get {
				InvokeBeforeProperty("ContextMenuStrip", "get");
				var res = base.ContextMenuStrip;
				InvokeAfterProperty("ContextMenuStrip", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("ContextMenuStrip", "set");
				base.ContextMenuStrip = value;
				InvokeAfterProperty("ContextMenuStrip", "set");
			}
		}

		public virtual bool ControlBox {
			get {
				InvokeBeforeProperty("ControlBox", "get");
				var res = base.ControlBox;
				InvokeAfterProperty("ControlBox", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("ControlBox", "set");
				base.ControlBox = value;
				InvokeAfterProperty("ControlBox", "set");
			}
		}

		/// <summary>
		/// The collection object itself is returned. Later Add or Remove calls on it act on the
		/// collection directly and are not announced; only fetching the reference is.
		/// </summary>
		public virtual System.Windows.Forms.Control.ControlCollection Controls {
			get {
				InvokeBeforeProperty("Controls", "get");
				var res = base.Controls;
				InvokeAfterProperty("Controls", "get");
				return res;
			}
		}

		public virtual bool Created {
			get {
				InvokeBeforeProperty("Created", "get");
				var res = base.Created;
				InvokeAfterProperty("Created", "get");
				return res;
			}
		}

		public virtual System.Drawing.SizeF CurrentAutoScaleDimensions {
			get {
				InvokeBeforeProperty("CurrentAutoScaleDimensions", "get");
				var res = base.CurrentAutoScaleDimensions;
				InvokeAfterProperty("CurrentAutoScaleDimensions", "get");
				return res;
			}
		}

		public virtual System.Windows.Forms.Cursor Cursor {
			get {
				InvokeBeforeProperty("Cursor", "get");
				var res = base.Cursor;
				InvokeAfterProperty("Cursor", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("Cursor", "set");
				base.Cursor = value;
				InvokeAfterProperty("Cursor", "set");
			}
		}

		public virtual System.Windows.Forms.ControlBindingsCollection DataBindings {
			get {
				InvokeBeforeProperty("DataBindings", "get");
				var res = base.DataBindings;
				InvokeAfterProperty("DataBindings", "get");
				return res;
			}
		}

		public virtual System.Drawing.Rectangle DesktopBounds {
			get {
				InvokeBeforeProperty("DesktopBounds", "get");
				var res = base.DesktopBounds;
				InvokeAfterProperty("DesktopBounds", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("DesktopBounds", "set");
				base.DesktopBounds = value;
				InvokeAfterProperty("DesktopBounds", "set");
			}
		}

		public virtual System.Drawing.Point DesktopLocation {
			get {
				InvokeBeforeProperty("DesktopLocation", "get");
				var res = base.DesktopLocation;
				InvokeAfterProperty("DesktopLocation", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("DesktopLocation", "set");
				base.DesktopLocation = value;
				InvokeAfterProperty("DesktopLocation", "set");
			}
		}

		/// <summary>
		/// On a form shown with ShowDialog, setting a value other than None makes the base end the
		/// modal loop. The after-set notification fires as soon as the base setter returns, before
		/// ShowDialog returns to its caller.
		/// </summary>
		public virtual System.Windows.Forms.DialogResult DialogResult {
			get {
				InvokeBeforeProperty("DialogResult", "get");
				var res = base.DialogResult;
				InvokeAfterProperty("DialogResult", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("DialogResult", "set");
				base.DialogResult = value;
				InvokeAfterProperty("DialogResult", "set");
			}
		}

		public virtual System.Drawing.Rectangle DisplayRectangle {
			get {
				InvokeBeforeProperty("DisplayRectangle", "get");
				var res = base.DisplayRectangle;
				InvokeAfterProperty("DisplayRectangle", "get");
				return res;
			}
		}

		public virtual bool Disposing {
			get {
				InvokeBeforeProperty("Disposing", "get");
				var res = base.Disposing;
				InvokeAfterProperty("Disposing", "get");
				return res;
			}
		}

		public virtual System.Windows.Forms.DockStyle Dock {
			get {
				InvokeBeforeProperty("Dock", "get");
				var res = base.Dock;
				InvokeAfterProperty("Dock", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("Dock", "set");
				base.Dock = value;
				InvokeAfterProperty("Dock", "set");
			}
		}

		public virtual System.Windows.Forms.ScrollableControl.DockPaddingEdges DockPadding {
			get {
				InvokeBeforeProperty("DockPadding", "get");
				var res = base.DockPadding;
				InvokeAfterProperty("DockPadding", "get");
				return res;
			}
		}

		public virtual bool Enabled {
			get {
				InvokeBeforeProperty("Enabled", "get");
				var res = base.Enabled;
				InvokeAfterProperty("Enabled", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("Enabled", "set");
				base.Enabled = value;
				InvokeAfterProperty("Enabled", "set");
			}
		}

		public virtual bool Focused {
			get {
				InvokeBeforeProperty("Focused", "get");
				var res = base.Focused;
				InvokeAfterProperty("Focused", "get");
				return res;
			}
		}

		/// <summary>
		/// Font is ambient in the base: when this form never set one, the getter returns an
		/// inherited or default font, so a get can report a font nobody assigned here.
		/// </summary>
		public virtual System.Drawing.Font Font {
			get {
				InvokeBeforeProperty("Font", "get");
				var res = base.Font;
				InvokeAfterProperty("Font", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("Font", "set");
				base.Font = value;
				InvokeAfterProperty("Font", "set");
			}
		}

		public virtual System.Drawing.Color ForeColor {
			get {
				InvokeBeforeProperty("ForeColor", "get");
				var res = base.ForeColor;
				InvokeAfterProperty("ForeColor", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("ForeColor", "set");
				base.ForeColor = value;
				InvokeAfterProperty("ForeColor", "set");
			}
		}

		public virtual System.Windows.Forms.FormBorderStyle FormBorderStyle {
			get {
				InvokeBeforeProperty("FormBorderStyle", "get");
				var res = base.FormBorderStyle;
				InvokeAfterProperty("FormBorderStyle", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("FormBorderStyle", "set");
				base.FormBorderStyle = value;
				InvokeAfterProperty("FormBorderStyle", "set");
			}
		}

		/// <summary>
		/// Reading Handle makes the base create the native window if it does not exist yet, so this
		/// get can have side effects between its two notifications. IsHandleCreated reports that
		/// state without creating anything.
		/// </summary>
		public virtual IntPtr Handle {
			get {
				InvokeBeforeProperty("Handle", "get");
				var res = base.Handle;
				InvokeAfterProperty("Handle", "get");
				return res;
			}
		}

		public virtual bool HasChildren {
			get {
				InvokeBeforeProperty("HasChildren", "get");
				var res = base.HasChildren;
				InvokeAfterProperty("HasChildren", "get");
				return res;
			}
		}

		public virtual int Height {
			get {
				InvokeBeforeProperty("Height", "get");
				var res = base.Height;
				InvokeAfterProperty("Height", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("Height", "set");
				base.Height = value;
				InvokeAfterProperty("Height", "set");
			}
		}

		public virtual bool HelpButton {
			get {
				InvokeBeforeProperty("HelpButton", "get");
				var res = base.HelpButton;
				InvokeAfterProperty("HelpButton", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("HelpButton", "set");
				base.HelpButton = value;
				InvokeAfterProperty("HelpButton", "set");
			}
		}

		public virtual System.Windows.Forms.HScrollProperties HorizontalScroll {
			get {
				InvokeBeforeProperty("HorizontalScroll", "get");
				var res = base.HorizontalScroll;
				InvokeAfterProperty("HorizontalScroll", "get");
				return res;
			}
		}

		public virtual System.Drawing.Icon Icon {
			get {
				InvokeBeforeProperty("Icon", "get");
				var res = base.Icon;
				InvokeAfterProperty("Icon", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("Icon", "set");
				base.Icon = value;
				InvokeAfterProperty("Icon", "set");
			}
		}

		public virtual System.Windows.Forms.ImeMode ImeMode {
			get {
				InvokeBeforeProperty("ImeMode", "get");
				var res = base.ImeMode;
				InvokeAfterProperty("ImeMode", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("ImeMode", "set");
				base.ImeMode = value;
				InvokeAfterProperty("ImeMode", "set");
			}
		}

		/// <summary>
		/// Both notifications run on whichever thread asks. When the result is true, the handlers
		/// here were called off the thread that owns the form and must not touch its controls
		/// directly.
		/// </summary>
		public virtual bool InvokeRequired {
			get {
				InvokeBeforeProperty("InvokeRequired", "get");
				var res = base.InvokeRequired;
				InvokeAfterProperty("InvokeRequired", "get");
				return res;
			}
		}

		public virtual bool IsAccessible {
			get {
				InvokeBeforeProperty("IsAccessible", "get");
				var res = base.IsAccessible;
				InvokeAfterProperty("IsAccessible", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("IsAccessible", "set");
				base.IsAccessible = value;
				InvokeAfterProperty("IsAccessible", "set");
			}
		}

		public virtual bool IsHandleCreated {
			get {
				InvokeBeforeProperty("IsHandleCreated", "get");
				var res = base.IsHandleCreated;
				InvokeAfterProperty("IsHandleCreated", "get");
				return res;
			}
		}

		public virtual bool IsMdiChild {
			get {
				InvokeBeforeProperty("IsMdiChild", "get");
				var res = base.IsMdiChild;
				InvokeAfterProperty("IsMdiChild", "get");
				return res;
			}
		}

		public virtual bool IsMdiContainer {
			get {
				InvokeBeforeProperty("IsMdiContainer", "get");
				var res = base.IsMdiContainer;
				InvokeAfterProperty("IsMdiContainer", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("IsMdiContainer", "set");
				base.IsMdiContainer = value;
				InvokeAfterProperty("IsMdiContainer", "set");
			}
		}

		public virtual bool IsMirrored {
			get {
				InvokeBeforeProperty("IsMirrored", "get");
				var res = base.IsMirrored;
				InvokeAfterProperty("IsMirrored", "get");
				return res;
			}
		}

		public virtual bool IsRestrictedWindow {
			get {
				InvokeBeforeProperty("IsRestrictedWindow", "get");
				var res = base.IsRestrictedWindow;
				InvokeAfterProperty("IsRestrictedWindow", "get");
				return res;
			}
		}

		public virtual bool KeyPreview {
			get {
				InvokeBeforeProperty("KeyPreview", "get");
				var res = base.KeyPreview;
				InvokeAfterProperty("KeyPreview", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("KeyPreview", "set");
				base.KeyPreview = value;
				InvokeAfterProperty("KeyPreview", "set");
			}
		}

		public virtual System.Windows.Forms.Layout.LayoutEngine LayoutEngine {
			get {
				InvokeBeforeProperty("LayoutEngine", "get");
				var res = base.LayoutEngine;
				InvokeAfterProperty("LayoutEngine", "get");
				return res;
			}
		}

		public virtual int Left {
			get {
				InvokeBeforeProperty("Left", "get");
				var res = base.Left;
				InvokeAfterProperty("Left", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("Left", "set");
				base.Left = value;
				InvokeAfterProperty("Left", "set");
			}
		}

		public virtual System.Drawing.Point Location {
			get {
				InvokeBeforeProperty("Location", "get");
				var res = base.Location;
				InvokeAfterProperty("Location", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("Location", "set");
				base.Location = value;
				InvokeAfterProperty("Location", "set");
			}
		}

		public virtual System.Windows.Forms.MenuStrip MainMenuStrip {
			get {
				InvokeBeforeProperty("MainMenuStrip", "get");
				var res = base.MainMenuStrip;
				InvokeAfterProperty("MainMenuStrip", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("MainMenuStrip", "set");
				base.MainMenuStrip = value;
				InvokeAfterProperty("MainMenuStrip", "set");
			}
		}

		public virtual System.Windows.Forms.Padding Margin {
			get {
				InvokeBeforeProperty("Margin", "get");
				var res = base.Margin;
				InvokeAfterProperty("Margin", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("Margin", "set");
				base.Margin = value;
				InvokeAfterProperty("Margin", "set");
			}
		}

		public virtual bool MaximizeBox {
			get {
				InvokeBeforeProperty("MaximizeBox", "get");
				var res = base.MaximizeBox;
				InvokeAfterProperty("MaximizeBox", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("MaximizeBox", "set");
				base.MaximizeBox = value;
				InvokeAfterProperty("MaximizeBox", "set");
			}
		}

		public override System.Drawing.Size MaximumSize {
			get {
				InvokeBeforeProperty("MaximumSize", "get");
				var res = base.MaximumSize;
				InvokeAfterProperty("MaximumSize", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("MaximumSize", "set");
				base.MaximumSize = value;
				InvokeAfterProperty("MaximumSize", "set");
			}
		}

		public virtual System.Windows.Forms.Form[] MdiChildren {
			get {
				InvokeBeforeProperty("MdiChildren", "get");
				var res = base.MdiChildren;
				InvokeAfterProperty("MdiChildren", "get");
				return res;
			}
		}

		/// <summary>
		/// The base requires the target form to be an MDI container and throws otherwise. A
		/// rejected value therefore produces a before-set notification with no after-set one.
		/// </summary>
		public virtual System.Windows.Forms.Form MdiParent {
			get {
				InvokeBeforeProperty("MdiParent", "get");
				var res = base.MdiParent;
				InvokeAfterProperty("MdiParent", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("MdiParent", "set");
				base.MdiParent = value;
				InvokeAfterProperty("MdiParent", "set");
			}
		}

		public virtual System.Windows.Forms.MainMenu Menu {
			get {
				InvokeBeforeProperty("Menu", "get");
				var res = base.Menu;
				InvokeAfterProperty("Menu", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("Menu", "set");
				base.Menu = value;
				InvokeAfterProperty("Menu", "set");
			}
		}

		public virtual System.Windows.Forms.MainMenu MergedMenu {
			get {
				InvokeBeforeProperty("MergedMenu", "get");
				var res = base.MergedMenu;
				InvokeAfterProperty("MergedMenu", "get");
				return res;
			}
		}

		public virtual bool MinimizeBox {
			get {
				InvokeBeforeProperty("MinimizeBox", "get");
				var res = base.MinimizeBox;
				InvokeAfterProperty("MinimizeBox", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("MinimizeBox", "set");
				base.MinimizeBox = value;
				InvokeAfterProperty("MinimizeBox", "set");
			}
		}

		public override System.Drawing.Size MinimumSize {
			get {
				InvokeBeforeProperty("MinimumSize", "get");
				var res = base.MinimumSize;
				InvokeAfterProperty("MinimumSize", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("MinimumSize", "set");
				base.MinimumSize = value;
				InvokeAfterProperty("MinimumSize", "set");
			}
		}

		public virtual bool Modal {
			get {
				InvokeBeforeProperty("Modal", "get");
				var res = base.Modal;
				InvokeAfterProperty("Modal", "get");
				return res;
			}
		}

		public virtual string Name {
			get {
				InvokeBeforeProperty("Name", "get");
				var res = base.Name;
				InvokeAfterProperty("Name", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("Name", "set");
				base.Name = value;
				InvokeAfterProperty("Name", "set");
			}
		}

		/// <summary>
		/// The double is forwarded as is; how values outside the range 0 to 1 are treated is left
		/// to the base setter.
		/// </summary>
		public virtual double Opacity {
			get {
				InvokeBeforeProperty("Opacity", "get");
				var res = base.Opacity;
				InvokeAfterProperty("Opacity", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("Opacity", "set");
				base.Opacity = value;
				InvokeAfterProperty("Opacity", "set");
			}
		}

		public virtual System.Windows.Forms.Form[] OwnedForms {
			get {
				InvokeBeforeProperty("OwnedForms", "get");
				var res = base.OwnedForms;
				InvokeAfterProperty("OwnedForms", "get");
				return res;
			}
		}

		/// <summary>
		/// Setting Owner registers this form with the new owner inside the base. Any AddOwnedForm
		/// or RemoveOwnedForm call the base makes goes through a Form reference, so the wrappers
		/// for those methods below are not reached.
		/// </summary>
		public virtual System.Windows.Forms.Form Owner {
			get {
				InvokeBeforeProperty("Owner", "get");
				var res = base.Owner;
				InvokeAfterProperty("Owner", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("Owner", "set");
				base.Owner = value;
				InvokeAfterProperty("Owner", "set");
			}
		}

		public virtual System.Windows.Forms.Padding Padding {
			get {
				InvokeBeforeProperty("Padding", "get");
				var res = base.Padding;
				InvokeAfterProperty("Padding", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("Padding", "set");
				base.Padding = value;
				InvokeAfterProperty("Padding", "set");
			}
		}

		public virtual System.Windows.Forms.Control Parent {
			get {
				InvokeBeforeProperty("Parent", "get");
				var res = base.Parent;
				InvokeAfterProperty("Parent", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("Parent", "set");
				base.Parent = value;
				InvokeAfterProperty("Parent", "set");
			}
		}

		public virtual System.Windows.Forms.Form ParentForm {
			get {
				InvokeBeforeProperty("ParentForm", "get");
				var res = base.ParentForm;
				InvokeAfterProperty("ParentForm", "get");
				return res;
			}
		}

		public virtual System.Drawing.Size PreferredSize {
			get {
				InvokeBeforeProperty("PreferredSize", "get");
				var res = base.PreferredSize;
				InvokeAfterProperty("PreferredSize", "get");
				return res;
			}
		}

		public virtual string ProductName {
			get {
				InvokeBeforeProperty("ProductName", "get");
				var res = base.ProductName;
				InvokeAfterProperty("ProductName", "get");
				return res;
			}
		}

		public virtual string ProductVersion {
			get {
				InvokeBeforeProperty("ProductVersion", "get");
				var res = base.ProductVersion;
				InvokeAfterProperty("ProductVersion", "get");
				return res;
			}
		}

		public virtual bool RecreatingHandle {
			get {
				InvokeBeforeProperty("RecreatingHandle", "get");
				var res = base.RecreatingHandle;
				InvokeAfterProperty("RecreatingHandle", "get");
				return res;
			}
		}

		public virtual System.Drawing.Region Region {
			get {
				InvokeBeforeProperty("Region", "get");
				var res = base.Region;
				InvokeAfterProperty("Region", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("Region", "set");
				base.Region = value;
				InvokeAfterProperty("Region", "set");
			}
		}

		public virtual System.Drawing.Rectangle RestoreBounds {
			get {
				InvokeBeforeProperty("RestoreBounds", "get");
				var res = base.RestoreBounds;
				InvokeAfterProperty("RestoreBounds", "get");
				return res;
			}
		}

		public virtual int Right {
			get {
				InvokeBeforeProperty("Right", "get");
				var res = base.Right;
				InvokeAfterProperty("Right", "get");
				return res;
			}
		}

		public virtual System.Windows.Forms.RightToLeft RightToLeft {
			get {
				InvokeBeforeProperty("RightToLeft", "get");
				var res = base.RightToLeft;
				InvokeAfterProperty("RightToLeft", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("RightToLeft", "set");
				base.RightToLeft = value;
				InvokeAfterProperty("RightToLeft", "set");
			}
		}

		public override bool RightToLeftLayout {
			get {
				InvokeBeforeProperty("RightToLeftLayout", "get");
				var res = base.RightToLeftLayout;
				InvokeAfterProperty("RightToLeftLayout", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("RightToLeftLayout", "set");
				base.RightToLeftLayout = value;
				InvokeAfterProperty("RightToLeftLayout", "set");
			}
		}

		public virtual bool ShowIcon {
			get {
				InvokeBeforeProperty("ShowIcon", "get");
				var res = base.ShowIcon;
				InvokeAfterProperty("ShowIcon", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("ShowIcon", "set");
				base.ShowIcon = value;
				InvokeAfterProperty("ShowIcon", "set");
			}
		}

		public virtual bool ShowInTaskbar {
			get {
				InvokeBeforeProperty("ShowInTaskbar", "get");
				var res = base.ShowInTaskbar;
				InvokeAfterProperty("ShowInTaskbar", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("ShowInTaskbar", "set");
				base.ShowInTaskbar = value;
				InvokeAfterProperty("ShowInTaskbar", "set");
			}
		}

		public virtual System.ComponentModel.ISite Site {
			get {
				InvokeBeforeProperty("Site", "get");
				var res = base.Site;
				InvokeAfterProperty("Site", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("Site", "set");
				base.Site = value;
				InvokeAfterProperty("Site", "set");
			}
		}

		public virtual System.Drawing.Size Size {
			get {
				InvokeBeforeProperty("Size", "get");
				var res = base.Size;
				InvokeAfterProperty("Size", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("Size", "set");
				base.Size = value;
				InvokeAfterProperty("Size", "set");
			}
		}

		public virtual System.Windows.Forms.SizeGripStyle SizeGripStyle {
			get {
				InvokeBeforeProperty("SizeGripStyle", "get");
				var res = base.SizeGripStyle;
				InvokeAfterProperty("SizeGripStyle", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("SizeGripStyle", "set");
				base.SizeGripStyle = value;
				InvokeAfterProperty("SizeGripStyle", "set");
			}
		}

		public virtual System.Windows.Forms.FormStartPosition StartPosition {
			get {
				InvokeBeforeProperty("StartPosition", "get");
				var res = base.StartPosition;
				InvokeAfterProperty("StartPosition", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("StartPosition", "set");
				base.StartPosition = value;
				InvokeAfterProperty("StartPosition", "set");
			}
		}

		public virtual int TabIndex {
			get {
				InvokeBeforeProperty("TabIndex", "get");
				var res = base.TabIndex;
				InvokeAfterProperty("TabIndex", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("TabIndex", "set");
				base.TabIndex = value;
				InvokeAfterProperty("TabIndex", "set");
			}
		}

		public virtual bool TabStop {
			get {
				InvokeBeforeProperty("TabStop", "get");
				var res = base.TabStop;
				InvokeAfterProperty("TabStop", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("TabStop", "set");
				base.TabStop = value;
				InvokeAfterProperty("TabStop", "set");
			}
		}

		/// <summary>
		/// Tag can hold any object and is returned by reference. Changes made to that object after
		/// the get are not announced.
		/// </summary>
		public virtual object Tag {
			get {
				InvokeBeforeProperty("Tag", "get");
				var res = base.Tag;
				InvokeAfterProperty("Tag", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("Tag", "set");
				base.Tag = value;
				InvokeAfterProperty("Tag", "set");
			}
		}

		/// <summary>
		/// Text is an override, so its notifications fire for every read or write, including those
		/// made by inherited code. Setting Text to "Main" gives before Text/set, then the base
		/// assignment, then after Text/set.
		/// </summary>
		public override string Text  {
			get {
				InvokeBeforeProperty("Text", "get");
				var res = base.Text;
				InvokeAfterProperty("Text", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("Text", "set");
				base.Text = value;
				InvokeAfterProperty("Text", "set");
			}
		}

		public virtual int Top {
			get {
				InvokeBeforeProperty("Top", "get");
				var res = base.Top;
				InvokeAfterProperty("Top", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("Top", "set");
				base.Top = value;
				InvokeAfterProperty("Top", "set");
			}
		}

		public virtual bool TopLevel {
			get {
				InvokeBeforeProperty("TopLevel", "get");
				var res = base.TopLevel;
				InvokeAfterProperty("TopLevel", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("TopLevel", "set");
				base.TopLevel = value;
				InvokeAfterProperty("TopLevel", "set");
			}
		}

		public virtual System.Windows.Forms.Control TopLevelControl {
			get {
				InvokeBeforeProperty("TopLevelControl", "get");
				var res = base.TopLevelControl;
				InvokeAfterProperty("TopLevelControl", "get");
				return res;
			}
		}

		public virtual bool TopMost {
			get {
				InvokeBeforeProperty("TopMost", "get");
				var res = base.TopMost;
				InvokeAfterProperty("TopMost", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("TopMost", "set");
				base.TopMost = value;
				InvokeAfterProperty("TopMost", "set");
			}
		}

		public virtual System.Drawing.Color TransparencyKey {
			get {
				InvokeBeforeProperty("TransparencyKey", "get");
				var res = base.TransparencyKey;
				InvokeAfterProperty("TransparencyKey", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("TransparencyKey", "set");
				base.TransparencyKey = value;
				InvokeAfterProperty("TransparencyKey", "set");
			}
		}

		public virtual bool UseWaitCursor {
			get {
				InvokeBeforeProperty("UseWaitCursor", "get");
				var res = base.UseWaitCursor;
				InvokeAfterProperty("UseWaitCursor", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("UseWaitCursor", "set");
				base.UseWaitCursor = value;
				InvokeAfterProperty("UseWaitCursor", "set");
			}
		}

		public virtual System.Windows.Forms.VScrollProperties VerticalScroll {
			get {
				InvokeBeforeProperty("VerticalScroll", "get");
				var res = base.VerticalScroll;
				InvokeAfterProperty("VerticalScroll", "get");
				return res;
			}
		}

		/// <summary>
		/// Setting Visible to true or false shows or hides the form in the base without going
		/// through the Show or Hide wrappers below, so only Visible notifications are raised for
		/// it.
		/// </summary>
		public virtual bool Visible {
			get {
				InvokeBeforeProperty("Visible", "get");
				var res = base.Visible;
				InvokeAfterProperty("Visible", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("Visible", "set");
				base.Visible = value;
				InvokeAfterProperty("Visible", "set");
			}
		}

		public virtual int Width {
			get {
				InvokeBeforeProperty("Width", "get");
				var res = base.Width;
				InvokeAfterProperty("Width", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("Width", "set");
				base.Width = value;
				InvokeAfterProperty("Width", "set");
			}
		}

		public virtual System.Windows.Forms.FormWindowState WindowState {
			get {
				InvokeBeforeProperty("WindowState", "get");
				var res = base.WindowState;
				InvokeAfterProperty("WindowState", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("WindowState", "set");
				base.WindowState = value;
				InvokeAfterProperty("WindowState", "set");
			}
		}

		public virtual System.Windows.Forms.IWindowTarget WindowTarget {
			get {
				InvokeBeforeProperty("WindowTarget", "get");
				var res = base.WindowTarget;
				InvokeAfterProperty("WindowTarget", "get");
				return res;
			}
			set {
				InvokeBeforeProperty("WindowTarget", "set");
				base.WindowTarget = value;
				InvokeAfterProperty("WindowTarget", "set");
			}
		}
		#endregion

		#region Public Methods

		/// <summary>
		/// Method wrappers follow the same order as property wrappers but always pass an empty
		/// extra string. Subscribers see only the method name; arguments are forwarded unchanged
		/// and never reported.
		/// </summary>
		public virtual void Activate() {
			InvokeBeforeMethod("Activate", "");
			base.Activate();
			InvokeAfterMethod("Activate", "");
		}

		/// <summary>
		/// The owned form is passed through unchanged. Notifications are raised on this owner only,
		/// never on ownedForm, even when that form is itself a MonitoredForm.
		/// </summary>
		public virtual void AddOwnedForm(System.Windows.Forms.Form ownedForm) {
			InvokeBeforeMethod("AddOwnedForm", "");
			base.AddOwnedForm(ownedForm);
			InvokeAfterMethod("AddOwnedForm", "");
		}

		/// <summary>
		/// BeginInvoke queues the delegate and returns without waiting, so the after-notification
		/// means the request was posted, not that the delegate ran. Completion is observed through
		/// EndInvoke.
		/// </summary>
		public virtual System.IAsyncResult BeginInvoke(System.Delegate method) {
			InvokeBeforeMethod("BeginInvoke", "");
			var res = base.BeginInvoke(method);
			InvokeAfterMethod("BeginInvoke", "");
			return res;
		}

		/// <summary>
		/// This overload is announced under the same name as the one above, so subscribers cannot
		/// tell from the notification whether arguments were supplied.
		/// </summary>
		public virtual System.IAsyncResult BeginInvoke(System.Delegate method, object[] args) {
			InvokeBeforeMethod("BeginInvoke", "");
			var res = base.BeginInvoke(method, args);
			InvokeAfterMethod("BeginInvoke", "");
			return res;
		}

		public virtual void BringToFront() {
			InvokeBeforeMethod("BringToFront", "");
			base.BringToFront();
			InvokeAfterMethod("BringToFront", "");
		}

		/// <summary>
		/// The after-notification fires once base.Close returns. Unless a FormClosing handler
		/// cancelled the close, a form shown without ShowDialog has by then been closed and
		/// disposed by the base, so handlers cannot expect it to be usable.
		/// </summary>
		public virtual void Close() {
			InvokeBeforeMethod("Close", "");
			base.Close();
			InvokeAfterMethod("Close", "");
		}

		public virtual bool Contains(System.Windows.Forms.Control ctl) {
			InvokeBeforeMethod("Contains", "");
			var res = base.Contains(ctl);
			InvokeAfterMethod("Contains", "");
			return res;
		}

		public virtual void CreateControl() {
			InvokeBeforeMethod("CreateControl", "");
			base.CreateControl();
			InvokeAfterMethod("CreateControl", "");
		}

		/// <summary>
		/// The base creates a new Graphics for the caller, who must dispose it; the wrapper only
		/// announces the call.
		/// </summary>
		public virtual System.Drawing.Graphics CreateGraphics() {
			InvokeBeforeMethod("CreateGraphics", "");
			var res = base.CreateGraphics();
			InvokeAfterMethod("CreateGraphics", "");
			return res;
		}

		public virtual System.Runtime.Remoting.ObjRef CreateObjRef(System.Type requestedType) {
			InvokeBeforeMethod("CreateObjRef", "");
			var res = base.CreateObjRef(requestedType);
			InvokeAfterMethod("CreateObjRef", "");
			return res;
		}

		/// <summary>
		/// Unlike the other wrappers, Dispose forwards without any notification, so disposal
		/// through it is invisible to subscribers. It also hides the inherited Dispose, so a using
		/// block or an IDisposable reference reaches the base method directly.
		/// </summary>
		public virtual void Dispose() {
			base.Dispose();
		}

		public virtual System.Windows.Forms.DragDropEffects DoDragDrop(object data, System.Windows.Forms.DragDropEffects allowedEffects) {
			InvokeBeforeMethod("DoDragDrop", "");
			var res = base.DoDragDrop(data, allowedEffects);
			InvokeAfterMethod("DoDragDrop", "");
			return res;
		}

		public virtual void DrawToBitmap(System.Drawing.Bitmap bitmap, System.Drawing.Rectangle targetBounds) {
			InvokeBeforeMethod("DrawToBitmap", "");
			base.DrawToBitmap(bitmap, targetBounds);
			InvokeAfterMethod("DrawToBitmap", "");
		}

		/// <summary>
		/// Blocks until the delegate queued by BeginInvoke has finished, so its before-notification
		/// can come long before its after one. The returned object is the delegate's result, passed
		/// back unchanged.
		/// </summary>
		public virtual object EndInvoke(System.IAsyncResult asyncResult) {
			InvokeBeforeMethod("EndInvoke", "");
			var res = base.EndInvoke(asyncResult);
			InvokeAfterMethod("EndInvoke", "");
			return res;
		}

		/// <summary>
		/// Equals and GetHashCode hide the object members rather than overriding them. Collections
		/// such as Dictionary, which call through object, reach the base versions and raise no
		/// notifications; only direct calls on a MonitoredForm reference are announced.
		/// </summary>
		public virtual bool Equals(object obj) {
			InvokeBeforeMethod("Equals", "");
			var res = base.Equals(obj);
			InvokeAfterMethod("Equals", "");
			return res;
		}

		public virtual System.Windows.Forms.Form FindForm() {
			InvokeBeforeMethod("FindForm", "");
			var res = base.FindForm();
			InvokeAfterMethod("FindForm", "");
			return res;
		}

		/// <summary>
		/// Returns the base result of whether focus was set. The Focused property reports the
		/// outcome afterwards under its own notifications.
		/// </summary>
		public virtual bool Focus() {
			InvokeBeforeMethod("Focus", "");
			var res = base.Focus();
			InvokeAfterMethod("Focus", "");
			return res;
		}

		public virtual System.Windows.Forms.Control GetChildAtPoint(System.Drawing.Point pt, System.Windows.Forms.GetChildAtPointSkip skipValue) {
			InvokeBeforeMethod("GetChildAtPoint", "");
			var res = base.GetChildAtPoint(pt, skipValue);
			InvokeAfterMethod("GetChildAtPoint", "");
			return res;
		}

		/// <summary>
		/// pt is in this form's client coordinates. This overload is announced under the same name
		/// as the two-argument one, so the skip setting is not visible to subscribers.
		/// </summary>
		public virtual System.Windows.Forms.Control GetChildAtPoint(System.Drawing.Point pt) {
			InvokeBeforeMethod("GetChildAtPoint", "");
			var res = base.GetChildAtPoint(pt);
			InvokeAfterMethod("GetChildAtPoint", "");
			return res;
		}

		public virtual System.Windows.Forms.IContainerControl GetContainerControl() {
			InvokeBeforeMethod("GetContainerControl", "");
			var res = base.GetContainerControl();
			InvokeAfterMethod("GetContainerControl", "");
			return res;
		}

		public virtual int GetHashCode() {
			InvokeBeforeMethod("GetHashCode", "");
			var res = base.GetHashCode();
			InvokeAfterMethod("GetHashCode", "");
			return res;
		}

		public virtual object GetLifetimeService() {
			InvokeBeforeMethod("GetLifetimeService", "");
			var res = base.GetLifetimeService();
			InvokeAfterMethod("GetLifetimeService", "");
			return res;
		}

		public virtual System.Windows.Forms.Control GetNextControl(System.Windows.Forms.Control ctl, bool forward) {
			InvokeBeforeMethod("GetNextControl", "");
			var res = base.GetNextControl(ctl, forward);
			InvokeAfterMethod("GetNextControl", "");
			return res;
		}

		public virtual System.Drawing.Size GetPreferredSize(System.Drawing.Size proposedSize) {
			InvokeBeforeMethod("GetPreferredSize", "");
			var res = base.GetPreferredSize(proposedSize);
			InvokeAfterMethod("GetPreferredSize", "");
			return res;
		}

		/// <summary>
		/// Like Dispose, Hide raises no notifications, so hiding through it is reported neither
		/// before nor after.
		/// </summary>
		public virtual void Hide() {
			base.Hide();
		}

		public virtual object InitializeLifetimeService() {
			InvokeBeforeMethod("InitializeLifetimeService", "");
			var res = base.InitializeLifetimeService();
			InvokeAfterMethod("InitializeLifetimeService", "");
			return res;
		}

		/// <summary>
		/// All six Invalidate overloads report the same bare name, giving one pair per call
		/// whatever the arguments. Invalidation only marks areas for repainting, so the painting
		/// itself happens later and is not bracketed here.
		/// </summary>
		public virtual void Invalidate(System.Drawing.Region region) {
			InvokeBeforeMethod("Invalidate", "");
			base.Invalidate(region);
			InvokeAfterMethod("Invalidate", "");
		}

		public virtual void Invalidate(System.Drawing.Region region, bool invalidateChildren) {
			InvokeBeforeMethod("Invalidate", "");
			base.Invalidate(region, invalidateChildren);
			InvokeAfterMethod("Invalidate", "");
		}

		public virtual void Invalidate() {
			InvokeBeforeMethod("Invalidate", "");
			base.Invalidate();
			InvokeAfterMethod("Invalidate", "");
		}

		public virtual void Invalidate(bool invalidateChildren) {
			InvokeBeforeMethod("Invalidate", "");
			base.Invalidate(invalidateChildren);
			InvokeAfterMethod("Invalidate", "");
		}

		public virtual void Invalidate(System.Drawing.Rectangle rc) {
			InvokeBeforeMethod("Invalidate", "");
			base.Invalidate(rc);
			InvokeAfterMethod("Invalidate", "");
		}

		public virtual void Invalidate(System.Drawing.Rectangle rc, bool invalidateChildren) {
			InvokeBeforeMethod("Invalidate", "");
			base.Invalidate(rc, invalidateChildren);
			InvokeAfterMethod("Invalidate", "");
		}

		/// <summary>
		/// Invoke blocks until the delegate has run on the thread that owns the handle, so, unlike
		/// BeginInvoke, the after-notification follows completion. Both notifications run on the
		/// calling thread, not the UI thread.
		/// </summary>
		public virtual object Invoke(System.Delegate method) {
			InvokeBeforeMethod("Invoke", "");
			var res = base.Invoke(method);
			InvokeAfterMethod("Invoke", "");
			return res;
		}

		public virtual object Invoke(System.Delegate method, object[] args) {
			InvokeBeforeMethod("Invoke", "");
			var res = base.Invoke(method, args);
			InvokeAfterMethod("Invoke", "");
			return res;
		}

		public virtual void LayoutMdi(System.Windows.Forms.MdiLayout value) {
			InvokeBeforeMethod("LayoutMdi", "");
			base.LayoutMdi(value);
			InvokeAfterMethod("LayoutMdi", "");
		}

		public virtual void PerformAutoScale() {
			InvokeBeforeMethod("PerformAutoScale", "");
			base.PerformAutoScale();
			InvokeAfterMethod("PerformAutoScale", "");
		}

		/// <summary>
		/// The base skips the layout pass while layout is suspended. In that case the notifications
		/// still fire even though no layout happens.
		/// </summary>
		public virtual void PerformLayout() {
			InvokeBeforeMethod("PerformLayout", "");
			base.PerformLayout();
			InvokeAfterMethod("PerformLayout", "");
		}

		public virtual void PerformLayout(System.Windows.Forms.Control affectedControl, string affectedProperty) {
			InvokeBeforeMethod("PerformLayout", "");
			base.PerformLayout(affectedControl, affectedProperty);
			InvokeAfterMethod("PerformLayout", "");
		}

		/// <summary>
		/// Pure coordinate conversion by the base. If the client area's top-left sits at screen
		/// (200, 150), the screen point (250, 170) maps to (50, 20).
		/// </summary>
		public virtual System.Drawing.Point PointToClient(System.Drawing.Point p) {
			InvokeBeforeMethod("PointToClient", "");
			var res = base.PointToClient(p);
			InvokeAfterMethod("PointToClient", "");
			return res;
		}

		public virtual System.Drawing.Point PointToScreen(System.Drawing.Point p) {
			InvokeBeforeMethod("PointToScreen", "");
			var res = base.PointToScreen(p);
			InvokeAfterMethod("PointToScreen", "");
			return res;
		}

		/// <summary>
		/// msg is passed by reference, so changes the base makes to the message reach the caller.
		/// The notifications carry only the method name, not the message contents.
		/// </summary>
		public virtual System.Windows.Forms.PreProcessControlState PreProcessControlMessage(ref System.Windows.Forms.Message msg) {
			InvokeBeforeMethod("PreProcessControlMessage", "");
			var res = base.PreProcessControlMessage(ref msg);
			InvokeAfterMethod("PreProcessControlMessage", "");
			return res;
		}

		public virtual bool PreProcessMessage(ref System.Windows.Forms.Message msg) {
			InvokeBeforeMethod("PreProcessMessage", "");
			var res = base.PreProcessMessage(ref msg);
			InvokeAfterMethod("PreProcessMessage", "");
			return res;
		}

		public virtual System.Drawing.Rectangle RectangleToClient(System.Drawing.Rectangle r) {
			InvokeBeforeMethod("RectangleToClient", "");
			var res = base.RectangleToClient(r);
			InvokeAfterMethod("RectangleToClient", "");
			return res;
		}

		public virtual System.Drawing.Rectangle RectangleToScreen(System.Drawing.Rectangle r) {
			InvokeBeforeMethod("RectangleToScreen", "");
			var res = base.RectangleToScreen(r);
			InvokeAfterMethod("RectangleToScreen", "");
			return res;
		}

		/// <summary>
		/// Refresh invalidates and repaints at once in the base, calling the inherited Invalidate
		/// and Update directly, so the Invalidate and Update wrappers here are not reached.
		/// </summary>
		public virtual void Refresh() {
			InvokeBeforeMethod("Refresh", "");
			base.Refresh();
			InvokeAfterMethod("Refresh", "");
		}

		public virtual void RemoveOwnedForm(System.Windows.Forms.Form ownedForm) {
			InvokeBeforeMethod("RemoveOwnedForm", "");
			base.RemoveOwnedForm(ownedForm);
			InvokeAfterMethod("RemoveOwnedForm", "");
		}

		public virtual void ResetBackColor() {
			InvokeBeforeMethod("ResetBackColor", "");
			base.ResetBackColor();
			InvokeAfterMethod("ResetBackColor", "");
		}

		public virtual void ResetBindings() {
			InvokeBeforeMethod("ResetBindings", "");
			base.ResetBindings();
			InvokeAfterMethod("ResetBindings", "");
		}

		public virtual void ResetCursor() {
			InvokeBeforeMethod("ResetCursor", "");
			base.ResetCursor();
			InvokeAfterMethod("ResetCursor", "");
		}

		public virtual void ResetFont() {
			InvokeBeforeMethod("ResetFont", "");
			base.ResetFont();
			InvokeAfterMethod("ResetFont", "");
		}

		public virtual void ResetForeColor() {
			InvokeBeforeMethod("ResetForeColor", "");
			base.ResetForeColor();
			InvokeAfterMethod("ResetForeColor", "");
		}

		public virtual void ResetImeMode() {
			InvokeBeforeMethod("ResetImeMode", "");
			base.ResetImeMode();
			InvokeAfterMethod("ResetImeMode", "");
		}

		public virtual void ResetRightToLeft() {
			InvokeBeforeMethod("ResetRightToLeft", "");
			base.ResetRightToLeft();
			InvokeAfterMethod("ResetRightToLeft", "");
		}

		public virtual void ResetText() {
			InvokeBeforeMethod("ResetText", "");
			base.ResetText();
			InvokeAfterMethod("ResetText", "");
		}

		/// <summary>
		/// Layout suspension nests in the base. Each SuspendLayout raises a counter that
		/// ResumeLayout lowers, so two suspends need two resumes before layout runs again, and
		/// every one of these calls gets its own notification pair.
		/// </summary>
		public virtual void ResumeLayout() {
			InvokeBeforeMethod("ResumeLayout", "");
			base.ResumeLayout();
			InvokeAfterMethod("ResumeLayout", "");
		}

		/// <summary>
		/// With performLayout false, the base lowers the counter without running pending layout.
		/// The notifications are the same as for the overload above.
		/// </summary>
		public virtual void ResumeLayout(bool performLayout) {
			InvokeBeforeMethod("ResumeLayout", "");
			base.ResumeLayout(performLayout);
			InvokeAfterMethod("ResumeLayout", "");
		}

		public virtual void Scale(System.Drawing.SizeF factor) {
			InvokeBeforeMethod("Scale", "");
			base.Scale(factor);
			InvokeAfterMethod("Scale", "");
		}

		public virtual void ScrollControlIntoView(System.Windows.Forms.Control activeControl) {
			InvokeBeforeMethod("ScrollControlIntoView", "");
			base.ScrollControlIntoView(activeControl);
			InvokeAfterMethod("ScrollControlIntoView", "");
		}

		public virtual void Select() {
			InvokeBeforeMethod("Select", "");
			base.Select();
			InvokeAfterMethod("Select", "");
		}

		/// <summary>
		/// Returns the base answer of whether some control was activated. The five flags pass
		/// through unchanged and none of them appear in the notifications.
		/// </summary>
		public virtual bool SelectNextControl(System.Windows.Forms.Control ctl, bool forward, bool tabStopOnly, bool nested, bool wrap) {
			InvokeBeforeMethod("SelectNextControl", "");
			var res = base.SelectNextControl(ctl, forward, tabStopOnly, nested, wrap);
			InvokeAfterMethod("SelectNextControl", "");
			return res;
		}

		public virtual void SendToBack() {
			InvokeBeforeMethod("SendToBack", "");
			base.SendToBack();
			InvokeAfterMethod("SendToBack", "");
		}

		public virtual void SetAutoScrollMargin(int x, int y) {
			InvokeBeforeMethod("SetAutoScrollMargin", "");
			base.SetAutoScrollMargin(x, y);
			InvokeAfterMethod("SetAutoScrollMargin", "");
		}

		/// <summary>
		/// Both SetBounds overloads change position and size in the base without the Left, Top,
		/// Width, Height, Location or Size wrappers, so only SetBounds is announced. With
		/// BoundsSpecified.Location, as in SetBounds(10, 20, 0, 0, BoundsSpecified.Location), the
		/// base ignores the zero width and height.
		/// </summary>
		public virtual void SetBounds(int x, int y, int width, int height) {
			InvokeBeforeMethod("SetBounds", "");
			base.SetBounds(x, y, width, height);
			InvokeAfterMethod("SetBounds", "");
		}

		public virtual void SetBounds(int x, int y, int width, int height, System.Windows.Forms.BoundsSpecified specified) {
			InvokeBeforeMethod("SetBounds", "");
			base.SetBounds(x, y, width, height, specified);
			InvokeAfterMethod("SetBounds", "");
		}

		public virtual void SetDesktopBounds(int x, int y, int width, int height) {
			InvokeBeforeMethod("SetDesktopBounds", "");
			base.SetDesktopBounds(x, y, width, height);
			InvokeAfterMethod("SetDesktopBounds", "");
		}

		public virtual void SetDesktopLocation(int x, int y) {
			InvokeBeforeMethod("SetDesktopLocation", "");
			base.SetDesktopLocation(x, y);
			InvokeAfterMethod("SetDesktopLocation", "");
		}

		/// <summary>
		/// Show returns as soon as the form is made visible, so the after-notification follows at
		/// once. ShowDialog below instead keeps its two notifications apart for as long as the
		/// dialog is open.
		/// </summary>
		public virtual void Show(System.Windows.Forms.IWin32Window owner) {
			InvokeBeforeMethod("Show", "");
			base.Show(owner);
			InvokeAfterMethod("Show", "");
		}

		public virtual void Show() {
			InvokeBeforeMethod("Show", "");
			base.Show();
			InvokeAfterMethod("Show", "");
		}

		/// <summary>
		/// The call blocks in a modal loop until the dialog closes, so the after-notification fires
		/// only then. It carries no DialogResult; the result is available only from the return
		/// value.
		/// </summary>
		public virtual System.Windows.Forms.DialogResult ShowDialog() {
			InvokeBeforeMethod("ShowDialog", "");
			var res = base.ShowDialog();
			InvokeAfterMethod("ShowDialog", "");
			return res;
		}

		public virtual System.Windows.Forms.DialogResult ShowDialog(System.Windows.Forms.IWin32Window owner) {
			InvokeBeforeMethod("ShowDialog", "");
			var res = base.ShowDialog(owner);
			InvokeAfterMethod("ShowDialog", "");
			return res;
		}

		/// <summary>
		/// Pair each call with a ResumeLayout. The notifications do not track nesting depth, so a
		/// subscriber that needs to know whether layout is suspended must count the pairs itself.
		/// </summary>
		public virtual void SuspendLayout() {
			InvokeBeforeMethod("SuspendLayout", "");
			base.SuspendLayout();
			InvokeAfterMethod("SuspendLayout", "");
		}

		/// <summary>
		/// As an override, ToString is announced wherever the form is turned into text through
		/// object, including string concatenation and formatting.
		/// </summary>
		public override string ToString() {
			InvokeBeforeMethod("ToString", "");
			var res = base.ToString();
			InvokeAfterMethod("ToString", "");
			return res;
		}

		/// <summary>
		/// Update paints any invalid areas synchronously in the base, so Paint handlers run between
		/// the before and after notifications.
		/// </summary>
		public virtual void Update() {
			InvokeBeforeMethod("Update", "");
			base.Update();
			InvokeAfterMethod("Update", "");
		}

		/// <summary>
		/// Both Validate overloads are announced under one name and return the base verdict
		/// unchanged.
		/// </summary>
		public virtual bool Validate() {
			InvokeBeforeMethod("Validate", "");
			var res = base.Validate();
			InvokeAfterMethod("Validate", "");
			return res;
		}

		public virtual bool Validate(bool checkAutoValidate) {
			InvokeBeforeMethod("Validate", "");
			var res = base.Validate(checkAutoValidate);
			InvokeAfterMethod("Validate", "");
			return res;
		}

		/// <summary>
		/// These two override, so any inherited code that calls ValidateChildren through a Form or
		/// ContainerControl reference is announced as well, not only direct user calls.
		/// </summary>
		public override bool ValidateChildren() {
			InvokeBeforeMethod("ValidateChildren", "");
			var res = base.ValidateChildren();
			InvokeAfterMethod("ValidateChildren", "");
			return res;
		}

		public override bool ValidateChildren(System.Windows.Forms.ValidationConstraints validationConstraints) {
			InvokeBeforeMethod("ValidateChildren", "");
			var res = base.ValidateChildren(validationConstraints);
			InvokeAfterMethod("ValidateChildren", "");
			return res;
		}
		#endregion

		#region Events

		/// <summary>
		/// Holds every handler subscribed to BeforeBaseTouched as one multicast delegate, or null
		/// when there are none. Delegates cannot change in place, so the field is only ever
		/// replaced as a whole, which lets the accessors below swap it atomically.
		/// </summary>
		private EventHandler<MonitoredArgs> beforeHandlers;

		/// <summary>
		/// The same arrangement for AfterBaseTouched. The two lists are independent, so a
		/// subscriber that wants both sides of each access must attach to both events.
		/// </summary>
		private EventHandler<MonitoredArgs> afterHandlers;

		/// <summary>
		/// Custom accessors keep subscription lock-free. They read the current list, build a new
		/// one, and install it with CompareExchange only if the field has not changed meanwhile,
		/// retrying otherwise.
		/// </summary>
		public event EventHandler<MonitoredArgs> BeforeBaseTouched {
			add {
				// Snapshot taken before the loop. After a failed exchange, eh holds the value
				// CompareExchange returned, so each retry starts from the latest list.
				EventHandler<MonitoredArgs> eh = beforeHandlers;
				EventHandler<MonitoredArgs> eh2;
				do {
					eh2 = eh;
					// Delegate.Combine with a null list returns value itself, so the first
					// subscriber becomes the whole list. Subscribing the same handler twice keeps
					// both entries, and it is then called twice per notification.
					EventHandler<MonitoredArgs> eh3 = (EventHandler<MonitoredArgs>)System.Delegate.Combine(eh2, value);
					// CompareExchange writes eh3 only if beforeHandlers still equals eh2, and it
					// always returns what the field held. A returned value equal to eh2 therefore
					// means the write happened and the loop ends.
					eh = System.Threading.Interlocked.CompareExchange(ref beforeHandlers, eh3, eh2);
				}
				while (eh != eh2);
			}
			remove {
				EventHandler<MonitoredArgs> eh = beforeHandlers;
				EventHandler<MonitoredArgs> eh2;
				do {
					eh2 = eh;
					// Delegate.Remove drops the last matching occurrence. Removing a handler that
					// was never added leaves the list unchanged, and removing the only one leaves
					// null, which the Invoke methods below treat as having no subscribers.
					EventHandler<MonitoredArgs> eh3 = (EventHandler<MonitoredArgs>)System.Delegate.Remove(eh2, value);
					eh = System.Threading.Interlocked.CompareExchange(ref beforeHandlers, eh3, eh2);
				}
				while (eh != eh2);
			}
		}

		/// <summary>
		/// Mirrors BeforeBaseTouched over afterHandlers, with the same read, build and
		/// compare-and-swap retry for both adding and removing.
		/// </summary>
		public event EventHandler<MonitoredArgs> AfterBaseTouched {
			add {
				EventHandler<MonitoredArgs> eh = afterHandlers;
				EventHandler<MonitoredArgs> eh2;
				do {
					eh2 = eh;
					EventHandler<MonitoredArgs> eh3 = (EventHandler<MonitoredArgs>)System.Delegate.Combine(eh2, value);
					eh = System.Threading.Interlocked.CompareExchange(ref afterHandlers, eh3, eh2);
				}
				while (eh != eh2);
			}
			remove {
				EventHandler<MonitoredArgs> eh = afterHandlers;
				EventHandler<MonitoredArgs> eh2;
				do {
					eh2 = eh;
					EventHandler<MonitoredArgs> eh3 = (EventHandler<MonitoredArgs>)System.Delegate.Remove(eh2, value);
					eh = System.Threading.Interlocked.CompareExchange(ref afterHandlers, eh3, eh2);
				}
				while (eh != eh2);
			}
		}
		#endregion

		#region Notification Methods

		/// <summary>
		/// The argument object is built only when someone is subscribed, so a form without
		/// subscribers pays just a null check per wrapped call. Handlers run synchronously on the
		/// calling thread, in subscription order, before the base member runs.
		/// </summary>
		public void InvokeBeforeMethod(string method, string extra = "") {
			// A handler that uses a monitored member of this form through a MonitoredForm
			// reference re-enters these methods and produces nested notifications inside the
			// current pair. Reading the very member being announced would recurse without end.
			if (beforeHandlers != null) beforeHandlers(this, MonitoredArgs.MethodArgs(method, extra));
		}

		/// <summary>
		/// Called only after the base member returned normally. An exception from the base or from
		/// a before-handler skips it.
		/// </summary>
		public void InvokeAfterMethod(string method, string extra = "") {
			if (afterHandlers != null) afterHandlers(this, MonitoredArgs.MethodArgs(method, extra));
		}

		/// <summary>
		/// Property notifications share both handler lists with method notifications and differ
		/// only in being built by MonitoredArgs.PropertyArgs. The parameter named method carries
		/// the property name, and extra carries "get" or "set".
		/// </summary>
		public void InvokeBeforeProperty(string method, string extra = "") {
			if (beforeHandlers != null) beforeHandlers(this, MonitoredArgs.PropertyArgs(method, extra));
		}

		/// <summary>
		/// All four Invoke methods are public, so outside code can raise notifications on this
		/// form's behalf without any base member being touched.
		/// </summary>
		public void InvokeAfterProperty(string method, string extra = "") {
			if (afterHandlers != null) afterHandlers(this, MonitoredArgs.PropertyArgs(method, extra));
		}
		#endregion

	}
}
