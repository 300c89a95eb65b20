// Stand-in for DevExpress.XtraEditors.Controls: editor buttons, lookup columns, radio items, item collections and style enums.
using System;
using System.Collections;
using System.Collections.Generic;

namespace DevExpress.XtraEditors.Controls
{
    public enum ButtonPredefines { Combo }
    public enum TextEditStyles { Standard, HideTextEditor, DisableTextEditor }
    public enum BorderStyles { NoBorder }

    public class EditorButton
    {
        public EditorButton(ButtonPredefines kind) { Kind = kind; }
        public ButtonPredefines Kind { get; }
    }

    public class LookUpColumnInfo
    {
        public LookUpColumnInfo(string fieldName, string caption, int width) { FieldName = fieldName; Caption = caption; Width = width; }
        public string FieldName { get; set; }
        public string Caption { get; set; }
        public int Width { get; set; }
    }

    public class RadioGroupItem
    {
        public RadioGroupItem(object value, string description) { Value = value; Description = description; }
        public object Value { get; }
        public string Description { get; }
    }

    /// <summary>A list that tells its owner when it changes.</summary>
    public class NotifyList<T> : CollectionBase
    {
        public event EventHandler Changed;
        public T this[int index] => (T)List[index];
        public int Add(T item) => List.Add(item);
        public void AddRange(T[] items) { foreach (var i in items) List.Add(i); }
        protected override void OnInsertComplete(int index, object value) => Changed?.Invoke(this, EventArgs.Empty);
        protected override void OnRemoveComplete(int index, object value) => Changed?.Invoke(this, EventArgs.Empty);
        protected override void OnClearComplete() => Changed?.Invoke(this, EventArgs.Empty);
    }

    public class EditorButtonCollection : NotifyList<EditorButton> { }
    public class LookUpColumnInfoCollection : NotifyList<LookUpColumnInfo> { }
    public class RadioGroupItemCollection : NotifyList<RadioGroupItem> { }
    public class ComboBoxItemCollection : NotifyList<object> { }
}
