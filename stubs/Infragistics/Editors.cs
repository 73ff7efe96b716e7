// Stand-in for the Infragistics WinForms controls (that no registry serves), written on standard
// Windows Forms controls. This file: Infragistics.Win.UltraWinEditors (text, check, combo and
// date editors).
using System;
using System.ComponentModel;
using System.Globalization;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
    public class UltraTextEditor : TextBox, ISupportInitialize
    {
        readonly AppearanceHost appearance;
        UIElementBorderStyle borderStyle;
        public UltraTextEditor() { appearance = new AppearanceHost(this); }

        public Appearance Appearance { get => appearance.Get(); set => appearance.Set(value); }
        public new UIElementBorderStyle BorderStyle
        {
            get => borderStyle;
            set
            {
                borderStyle = value;
                base.BorderStyle = value == UIElementBorderStyle.None ? System.Windows.Forms.BorderStyle.None
                    : value == UIElementBorderStyle.Solid ? System.Windows.Forms.BorderStyle.FixedSingle
                    : System.Windows.Forms.BorderStyle.Fixed3D;
            }
        }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class UltraCheckEditor : CheckBox, ISupportInitialize
    {
        readonly AppearanceHost appearance;
        public UltraCheckEditor() { appearance = new AppearanceHost(this); }
        public new Appearance Appearance { get => appearance.Get(); set => appearance.Set(value); }
        public void BeginInit() { }
        public void EndInit() { }
    }

    /// <summary>A combo box over a list of ValueListItems; Value is the selected item's DataValue.</summary>
    public class UltraComboEditor : ComboBox, ISupportInitialize
    {
        readonly AppearanceHost appearance;
        readonly ValueListItemsCollection items = new ValueListItemsCollection();
        public event EventHandler ValueChanged;

        public UltraComboEditor()
        {
            appearance = new AppearanceHost(this);
            items.ItemAdded += i => base.Items.Add(i);
            items.ItemRemoved += i => base.Items.Remove(i);
            items.Cleared += () => base.Items.Clear();
        }

        public Appearance Appearance { get => appearance.Get(); set => appearance.Set(value); }
        public new ValueListItemsCollection Items => items;
        public bool LimitToList { get; set; }

        public new DropDownStyle DropDownStyle
        {
            get => base.DropDownStyle == ComboBoxStyle.DropDownList ? Win.DropDownStyle.DropDownList : Win.DropDownStyle.DropDown;
            set => base.DropDownStyle = value == Win.DropDownStyle.DropDownList ? ComboBoxStyle.DropDownList : ComboBoxStyle.DropDown;
        }

        /// <summary>Removes every item and the text.</summary>
        public void Clear()
        {
            items.Clear();
            if (base.DropDownStyle != ComboBoxStyle.DropDownList) Text = "";
        }

        public object Value
        {
            get
            {
                if (SelectedItem is ValueListItem v) return v.DataValue;
                return string.IsNullOrEmpty(Text) ? null : Text;
            }
            set
            {
                int i = value == null || value is DBNull ? -1 : items.IndexOfValue(value);
                SelectedIndex = i;
                if (i < 0 && base.DropDownStyle != ComboBoxStyle.DropDownList) Text = value == null || value is DBNull ? "" : value.ToString();
            }
        }

        protected override void OnSelectedIndexChanged(EventArgs e) { base.OnSelectedIndexChanged(e); ValueChanged?.Invoke(this, EventArgs.Empty); }
        protected override void OnTextChanged(EventArgs e)
        {
            base.OnTextChanged(e);
            if (SelectedIndex < 0) ValueChanged?.Invoke(this, EventArgs.Empty);
        }

        public void BeginInit() { }
        public void EndInit() { }
    }

    /// <summary>A date picker whose Value may be null (shown as NullText); it takes DBNull, a Date or a date string.</summary>
    public class UltraDateTimeEditor : DateTimePicker, ISupportInitialize
    {
        object value;
        string nullText = "", formatString;
        int settingBase;

        public UltraDateTimeEditor() { ShowValue(); }

        public string NullText { get => nullText; set { nullText = value ?? ""; ShowValue(); } }
        public string FormatString { get => formatString; set { formatString = value; ShowValue(); } }
        public string MaskInput { get; set; }

        public new object Value
        {
            get => value;
            set
            {
                object v = ToDate(value);
                bool changed = !Equals(v, this.value);
                this.value = v;
                ShowValue();
                if (changed) base.OnValueChanged(EventArgs.Empty);
            }
        }

        static object ToDate(object v)
        {
            if (v == null || v is DBNull) return null;
            if (v is System.DateTime) return v;
            if (v is string s)
            {
                s = s.Trim();
                if (s.Length == 0) return null;
                if (System.DateTime.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, out var d)) return d;
                return System.DateTime.Parse(s, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces);
            }
            return Convert.ToDateTime(v, CultureInfo.CurrentCulture);
        }

        void ShowValue()
        {
            settingBase++;
            try
            {
                if (value == null)
                {
                    Format = DateTimePickerFormat.Custom;
                    CustomFormat = nullText.Length == 0 ? " " : "'" + nullText.Replace("'", "") + "'";
                }
                else
                {
                    if (string.IsNullOrEmpty(formatString)) Format = DateTimePickerFormat.Short;
                    else { Format = DateTimePickerFormat.Custom; CustomFormat = formatString; }
                    var d = (System.DateTime)value;
                    base.Value = d < MinDate ? MinDate : d > MaxDate ? MaxDate : d;
                }
            }
            finally { settingBase--; }
        }

        protected override void OnValueChanged(EventArgs e)
        {
            if (settingBase > 0) return;
            value = base.Value;       // the user picked a date
            ShowValue();
            base.OnValueChanged(e);
        }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
