// Stand-in for DevExpress (not served here): the editors' enums, buttons, items and event arguments.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using DevExpress.Utils;

namespace DevExpress.XtraEditors
{
    public enum ImageLocation { Default, TopLeft, TopCenter, TopRight, MiddleLeft, MiddleCenter, MiddleRight, BottomLeft, BottomCenter, BottomRight }
    public enum LabelAutoSizeMode { Default, None, Horizontal, Vertical }
    public enum FindMode { Default, Always, FindClick }
    public enum SplitPanelVisibility { Both, Panel1, Panel2 }
    public enum SplitFixedPanel { None, Panel1, Panel2 }
    public enum FormatConditionValueType { Automatic, Number, Percent }
    public enum FormatConditionDataUpdateTrigger { None, ValueChanged, ValueIncreased, ValueDecreased }
    public enum FormatCondition { None, Equal, NotEqual, Between, NotBetween, Less, Greater, GreaterOrEqual, LessOrEqual, Expression }
    public enum FormatConditionComparisonType { Greater, GreaterOrEqual }
    public enum FormatConditionTopBottomType { Top, Bottom }

    // The format conditions that a grid's format rule (GridFormatRule.Rule) holds: the values the
    // program sets, by a predefined look's name or its own appearance.
    public abstract class FormatConditionRuleBase
    {
        public string PredefinedName { get; set; }
    }
    public class FormatConditionRuleValue : FormatConditionRuleBase
    {
        public FormatCondition Condition { get; set; }
        public object Value1 { get; set; }
        public object Value2 { get; set; }
        public string Expression { get; set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
    }
    public class FormatConditionRuleExpression : FormatConditionRuleBase
    {
        public string Expression { get; set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
    }
    /// <summary>
    /// The data-bar and colour-scale rules carry nothing but the inherited PredefinedName in this
    /// stub. In DevExpress these rules also hold their minimum, maximum and colour settings.
    /// </summary>
    public class FormatConditionRuleDataBar : FormatConditionRuleBase { }
    public class FormatConditionRule2ColorScale : FormatConditionRuleBase { }
    public class FormatConditionRule3ColorScale : FormatConditionRuleBase { }
    public class FormatConditionRuleTopBottom : FormatConditionRuleBase
    {
        public decimal Rank { get; set; }
        public FormatConditionValueType RankType { get; set; }
        public FormatConditionTopBottomType TopBottom { get; set; }
    }
    public class FormatConditionIconSetIcon
    {
        public Image Icon { get; set; }
        public string PredefinedName { get; set; }
        public decimal Value { get; set; }
        public FormatConditionComparisonType ValueComparison { get; set; }
    }
    public class FormatConditionIconSet
    {
        public FormatConditionValueType ValueType { get; set; }
        public List<FormatConditionIconSetIcon> Icons { get; } = new List<FormatConditionIconSetIcon>();
    }
    public class FormatConditionRuleIconSet : FormatConditionRuleBase
    {
        public FormatConditionIconSet IconSet { get; set; }
    }
    public class FormatConditionRuleDataUpdate : FormatConditionRuleBase
    {
        public int HighlightTime { get; set; }
        public FormatConditionIconSetIcon Icon { get; } = new FormatConditionIconSetIcon();
        public FormatConditionDataUpdateTrigger Trigger { get; set; }
    }
}

namespace DevExpress.XtraEditors.Controls
{
    public enum ButtonPredefines { Glyph, Close, Right, Left, Up, Down, Ellipsis, Combo, SpinUp, SpinDown, SpinRight, SpinLeft, Plus, Minus, Redo, Undo, Delete, Search, Clear, Separator, DropDown, OK }
    public enum BorderStyles { Default, NoBorder, Simple, Flat, HotFlat, UltraFlat, Style3D, Office2003 }
    public enum TextEditStyles { Standard, DisableTextEditor, HideTextEditor }
    public enum PictureSizeMode { Clip, Stretch, Zoom, StretchHorizontal, StretchVertical, Squeeze }
    public enum CheckBoxStyle { Default, Custom, SvgCheckBox1, SvgToggle1, SvgStar1, SvgFlag1, SvgHeart1, SvgLock1, SvgThumb1, SvgYesNo1 }
    public enum CheckStyles { Standard, Radio, UserDefined, Style1, Style2, Style3, Style4, Style5, Style6, Style7, Style8, Style9, Style10, Style11, Style12, Style13, Style14, Style15, Style16 }
    public enum BestFitMode { None, BestFit, BestFitResizePopup }
    public enum ExceptionMode { Default, DisplayError, ThrowException, NoAction, Ignore }
    public enum EditValueChangedFiringMode { Default, Buffered }
    public enum CameraMenuItemVisibility { Auto, Always, Never }
    public enum SearchMode { Default, AutoComplete, AutoFilter, OnlyInPopup, AutoSearch }

    // A button of a button edit; Combo/DropDown/Down open the popup, Clear/Delete clear the value.
    public class EditorButton
    {
        public EditorButton() : this(ButtonPredefines.Ellipsis) { }
        public EditorButton(ButtonPredefines kind) { Kind = kind; }
        public EditorButton(ButtonPredefines kind, string caption) : this(kind) { Caption = caption; }
        public ButtonPredefines Kind { get; set; }
        public string Caption { get; set; } = "";
        public bool Visible { get; set; } = true;
        public bool Enabled { get; set; } = true;
        public int Width { get; set; } = -1;
        public object Tag { get; set; }
        public string ToolTip { get; set; }
        public SuperToolTip SuperTip { get; set; }
        public Image Image { get; set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public int Index { get; internal set; }
    }

    public class EditorButtonCollection : List<EditorButton>
    {
        public event EventHandler CollectionChanged;
        public new void Add(EditorButton b) { base.Add(b); Changed(); }
        public void AddRange(EditorButton[] buttons) { base.AddRange(buttons); Changed(); }
        public new void Clear() { base.Clear(); Changed(); }
        public new bool Remove(EditorButton b) { bool r = base.Remove(b); Changed(); return r; }
        public new void RemoveAt(int i) { base.RemoveAt(i); Changed(); }
        public void Changed() { for (int i = 0; i < Count; i++) this[i].Index = i; CollectionChanged?.Invoke(this, EventArgs.Empty); }
    }

    public class ChangingEventArgs : CancelEventArgs
    {
        public ChangingEventArgs(object oldValue, object newValue) { OldValue = oldValue; NewValue = newValue; }
        public object OldValue { get; }
        public object NewValue { get; set; }
    }
    public delegate void ChangingEventHandler(object sender, ChangingEventArgs e);

    public class CloseUpEventArgs : EventArgs
    {
        public CloseUpEventArgs(object value, bool acceptValue) { Value = value; AcceptValue = acceptValue; }
        public object Value { get; set; }
        public bool AcceptValue { get; set; }
    }
    public delegate void CloseUpEventHandler(object sender, CloseUpEventArgs e);

    // Raised by a grid when an editor's value is validated; handlers set Valid and ErrorText.
    public class BaseContainerValidateEditorEventArgs : EventArgs
    {
        public BaseContainerValidateEditorEventArgs(object value) { Value = value; }
        public object Value { get; set; }
        public bool Valid { get; set; } = true;
        public string ErrorText { get; set; }
    }
    public delegate void BaseContainerValidateEditorEventHandler(object sender, BaseContainerValidateEditorEventArgs e);

    public class ExceptionEventArgs : EventArgs
    {
        public ExceptionEventArgs(string errorText, Exception exception) { ErrorText = errorText; Exception = exception; }
        public string ErrorText { get; set; }
        public Exception Exception { get; }
        public ExceptionMode ExceptionMode { get; set; }
        public string WindowCaption { get; set; }
    }

    public class InvalidValueExceptionEventArgs : ExceptionEventArgs
    {
        public InvalidValueExceptionEventArgs(string errorText, Exception exception, object value) : base(errorText, exception) { Value = value; }
        public object Value { get; }
    }

    // Items of combo boxes, radio groups and checked lists.
    public class ComboBoxItemCollection : List<object>
    {
        public event EventHandler CollectionChanged;
        int updates;
        public new void Add(object item) { base.Add(item); Changed(); }
        public void AddRange(object[] items) { base.AddRange(items); Changed(); }
        public new void AddRange(IEnumerable<object> items) { base.AddRange(items); Changed(); }
        public new void Insert(int index, object item) { base.Insert(index, item); Changed(); }
        public new void Clear() { base.Clear(); Changed(); }
        public new bool Remove(object item) { bool r = base.Remove(item); Changed(); return r; }
        public new void RemoveAt(int index) { base.RemoveAt(index); Changed(); }
        public void BeginUpdate() { updates++; }
        public void EndUpdate() { if (updates > 0) updates--; Changed(); }
        void Changed() { if (updates == 0) CollectionChanged?.Invoke(this, EventArgs.Empty); }
    }

    public class RadioGroupItem
    {
        public RadioGroupItem() { }
        public RadioGroupItem(object value, string description) { Value = value; Description = description; }
        public RadioGroupItem(object value, string description, bool enabled) : this(value, description) { Enabled = enabled; }
        public object Value { get; set; }
        public string Description { get; set; } = "";
        public bool Enabled { get; set; } = true;
        public object Tag { get; set; }
        public override string ToString() { return Description; }
    }

    public class RadioGroupItemCollection : List<RadioGroupItem>
    {
        public event EventHandler CollectionChanged;
        public new void Add(RadioGroupItem item) { base.Add(item); CollectionChanged?.Invoke(this, EventArgs.Empty); }
        public void AddRange(RadioGroupItem[] items) { base.AddRange(items); CollectionChanged?.Invoke(this, EventArgs.Empty); }
        public new void Clear() { base.Clear(); CollectionChanged?.Invoke(this, EventArgs.Empty); }
        public int GetItemIndexByValue(object value)
        {
            for (int i = 0; i < Count; i++) if (Equals(this[i].Value, value) || Convert.ToString(this[i].Value) == Convert.ToString(value) && value != null) return i;
            return -1;
        }
    }

    public class CheckedListBoxItem
    {
        public CheckedListBoxItem() { }
        public CheckedListBoxItem(object value) { Value = value; }
        public CheckedListBoxItem(object value, bool isChecked) : this(value) { CheckState = isChecked ? System.Windows.Forms.CheckState.Checked : System.Windows.Forms.CheckState.Unchecked; }
        public CheckedListBoxItem(object value, string description) : this(value) { Description = description; }
        public CheckedListBoxItem(object value, string description, System.Windows.Forms.CheckState checkState) : this(value, description) { CheckState = checkState; }
        public CheckedListBoxItem(object value, string description, System.Windows.Forms.CheckState checkState, bool enabled) : this(value, description, checkState) { Enabled = enabled; }
        public object Value { get; set; }
        public string Description { get; set; }
        public System.Windows.Forms.CheckState CheckState { get; set; }
        public bool Enabled { get; set; } = true;
        public object Tag { get; set; }
        public bool Checked { get { return CheckState == System.Windows.Forms.CheckState.Checked; } set { CheckState = value ? System.Windows.Forms.CheckState.Checked : System.Windows.Forms.CheckState.Unchecked; } }
        public override string ToString() { return string.IsNullOrEmpty(Description) ? Convert.ToString(Value) : Description; }
    }

    // Items of list boxes; the list box controls keep them in their WinForms list.
    public class ListBoxItemCollection : IEnumerable
    {
        protected readonly IList Store;
        public ListBoxItemCollection() : this(new ArrayList()) { }
        public ListBoxItemCollection(IList store) { Store = store; }
        public event EventHandler CollectionChanged;
        protected void OnChanged() { CollectionChanged?.Invoke(this, EventArgs.Empty); }
        public int Count { get { return Store.Count; } }
        public object this[int index] { get { return Store[index]; } set { Store[index] = value; OnChanged(); } }
        public virtual int Add(object item) { int i = Store.Add(item); OnChanged(); return i; }
        public void AddRange(object[] items) { foreach (var i in items) Store.Add(i); OnChanged(); }
        public void Insert(int index, object item) { Store.Insert(Math.Max(0, Math.Min(index, Store.Count)), item); OnChanged(); }
        public void Remove(object item) { Store.Remove(item); OnChanged(); }
        public void RemoveAt(int index) { Store.RemoveAt(index); OnChanged(); }
        public void Clear() { Store.Clear(); OnChanged(); }
        public bool Contains(object item) { return Store.Contains(item); }
        public int IndexOf(object item) { return Store.IndexOf(item); }
        /// <summary>
        /// BeginUpdate does nothing in this stub, so every change between BeginUpdate and EndUpdate
        /// still raises CollectionChanged, and EndUpdate raises it once more. DevExpress holds the
        /// notifications back until EndUpdate.
        /// </summary>
        public void BeginUpdate() { }
        public void EndUpdate() { OnChanged(); }
        public IEnumerator GetEnumerator() { return Store.GetEnumerator(); }
    }

    public class CheckedListBoxItemCollection : ListBoxItemCollection, IEnumerable<CheckedListBoxItem>
    {
        public new CheckedListBoxItem this[int index] { get { return (CheckedListBoxItem)Store[index]; } }
        public override int Add(object value) { return base.Add(value as CheckedListBoxItem ?? new CheckedListBoxItem(value)); }
        public CheckedListBoxItem Add(object value, bool isChecked) { var i = new CheckedListBoxItem(value, isChecked); Add(i); return i; }
        public CheckedListBoxItem Add(object value, string description) { var i = new CheckedListBoxItem(value, description); Add(i); return i; }
        public CheckedListBoxItem Add(object value, string description, System.Windows.Forms.CheckState state, bool enabled) { var i = new CheckedListBoxItem(value, description, state, enabled); Add(i); return i; }
        public void AddRange(CheckedListBoxItem[] items) { AddRange((object[])items); }
        public CheckedListBoxItem Find(Predicate<CheckedListBoxItem> match) { foreach (CheckedListBoxItem i in Store) if (match(i)) return i; return null; }
        public new IEnumerator<CheckedListBoxItem> GetEnumerator() { foreach (CheckedListBoxItem i in Store) yield return i; }
    }

    // A column of a lookup's popup.
    public class LookUpColumnInfo
    {
        public LookUpColumnInfo(string fieldName) { FieldName = fieldName; Caption = fieldName; }
        public LookUpColumnInfo(string fieldName, int width) : this(fieldName) { Width = width; }
        public string FieldName { get; set; }
        public string Caption { get; set; }
        public int Width { get; set; } = 20;
        public bool Visible { get; set; } = true;
        public FormatType FormatType { get; set; }
        public string FormatString { get; set; }
        public HorzAlignment Alignment { get; set; }
    }

    public class LookUpColumnInfoCollection : List<LookUpColumnInfo>
    {
        public void AddRange(LookUpColumnInfo[] columns) { base.AddRange(columns); }
        public LookUpColumnInfo this[string fieldName] { get { return Find(c => string.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase)); } }
        public int VisibleCount { get { return FindAll(c => c.Visible).Count; } }
    }
}
