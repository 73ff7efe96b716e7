// Stand-in for the Infragistics WinForms controls (that no registry serves), written on standard
// Windows Forms controls. This file: the shared Infragistics.Win types (appearance, value lists,
// enums, the keyed collection base).
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win
{
    public enum DefaultableBoolean { Default, False, True }
    public enum DropDownStyle { Default, DropDown, DropDownList }
    public enum HAlign { Default, Left, Center, Right }
    public enum UIElementBorderStyle { Default, None, Solid, Inset, InsetSoft, Raised, RaisedSoft, Rounded1, Etched, Dotted, Dashed }

    /// <summary>A list of items looked up by key (without regard to case); a missing key gives null.</summary>
    public abstract class KeyedCollectionBase<T> : IEnumerable<T> where T : class
    {
        internal readonly List<T> List = new List<T>();
        internal abstract string KeyOf(T item);
        internal virtual void OnChanged() { }

        public int Count => List.Count;
        public T this[int index] => List[index];
        public T this[string key] { get { int i = IndexOf(key); return i < 0 ? null : List[i]; } }
        public bool Exists(string key) => IndexOf(key) >= 0;
        public bool Contains(T item) => List.Contains(item);
        public int IndexOf(T item) => List.IndexOf(item);

        public int IndexOf(string key)
        {
            if (key == null) return -1;
            for (int i = 0; i < List.Count; i++)
                if (string.Equals(KeyOf(List[i]) ?? "", key, StringComparison.OrdinalIgnoreCase)) return i;
            return -1;
        }

        internal void AddItem(T item) { List.Add(item); OnChanged(); }
        internal void AddItems(IEnumerable<T> items) { if (items != null) foreach (var i in items) if (i != null) List.Add(i); OnChanged(); }
        public void Remove(T item) { if (List.Remove(item)) OnChanged(); }
        public void Clear() { List.Clear(); OnChanged(); }

        public IEnumerator<T> GetEnumerator() => List.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => List.GetEnumerator();
    }

    public class FontData
    {
        DefaultableBoolean bold, italic, strikeout, underline;
        float size;
        string name;
        internal event EventHandler Changed;
        void Set<TV>(ref TV field, TV value) { field = value; Changed?.Invoke(this, EventArgs.Empty); }

        static DefaultableBoolean Parse(string s) =>
            Enum.TryParse(s, true, out DefaultableBoolean b) ? b : DefaultableBoolean.Default;

        public DefaultableBoolean Bold { get => bold; set => Set(ref bold, value); }
        public DefaultableBoolean Italic { get => italic; set => Set(ref italic, value); }
        public DefaultableBoolean Strikeout { get => strikeout; set => Set(ref strikeout, value); }
        public DefaultableBoolean Underline { get => underline; set => Set(ref underline, value); }
        public string BoldAsString { get => bold.ToString(); set => Bold = Parse(value); }
        public string ItalicAsString { get => italic.ToString(); set => Italic = Parse(value); }
        public string StrikeoutAsString { get => strikeout.ToString(); set => Strikeout = Parse(value); }
        public string UnderlineAsString { get => underline.ToString(); set => Underline = Parse(value); }
        public float SizeInPoints { get => size; set => Set(ref size, value); }
        public string Name { get => name; set => Set(ref name, value); }

        internal bool IsEmpty => bold == 0 && italic == 0 && strikeout == 0 && underline == 0 && size <= 0 && string.IsNullOrEmpty(name);

        internal Font Apply(Font baseFont)
        {
            if (baseFont == null || IsEmpty) return baseFont;
            FontStyle st = baseFont.Style;
            st = Flag(st, FontStyle.Bold, bold);
            st = Flag(st, FontStyle.Italic, italic);
            st = Flag(st, FontStyle.Strikeout, strikeout);
            st = Flag(st, FontStyle.Underline, underline);
            string family = string.IsNullOrEmpty(name) ? baseFont.FontFamily.Name : name;
            float sz = size > 0 ? size : baseFont.SizeInPoints;
            if (st == baseFont.Style && sz == baseFont.SizeInPoints && family == baseFont.FontFamily.Name) return baseFont;
            return new Font(family, sz, st, GraphicsUnit.Point);
        }

        static FontStyle Flag(FontStyle st, FontStyle f, DefaultableBoolean b) =>
            b == DefaultableBoolean.True ? st | f : b == DefaultableBoolean.False ? st & ~f : st;
    }

    /// <summary>Colours, font, alignment and image. Applied to the host control where WinForms has an equivalent.</summary>
    public class Appearance
    {
        Color backColor = Color.Empty, backColor2 = Color.Empty, foreColor = Color.Empty;
        object image;
        HAlign textHAlign;
        string textVAlign;
        FontData fontData;
        internal event EventHandler Changed;

        void Set<TV>(ref TV field, TV value) { field = value; RaiseChanged(); }
        void RaiseChanged() => Changed?.Invoke(this, EventArgs.Empty);

        public Color BackColor { get => backColor; set => Set(ref backColor, value); }
        /// <summary>
        /// Raises Changed like the other colours, but ApplyTo never uses it, so no gradient is
        /// drawn; in Infragistics it is the second colour of a gradient background.
        /// </summary>
        public Color BackColor2 { get => backColor2; set => Set(ref backColor2, value); }
        public Color ForeColor { get => foreColor; set => Set(ref foreColor, value); }
        /// <summary>An Image, or an Integer index into the owner's ImageList.</summary>
        public object Image { get => image; set => Set(ref image, value); }
        public HAlign TextHAlign { get => textHAlign; set => Set(ref textHAlign, value); }
        public string TextHAlignAsString
        {
            get => textHAlign.ToString();
            set => TextHAlign = Enum.TryParse(value, true, out HAlign h) ? h : HAlign.Default;
        }
        public string TextVAlignAsString { get => textVAlign ?? "Default"; set => Set(ref textVAlign, value); }
        public FontData FontData
        {
            get
            {
                if (fontData == null) { fontData = new FontData(); fontData.Changed += (s, e) => RaiseChanged(); }
                return fontData;
            }
        }

        internal Image GetImage(ImageList list)
        {
            if (image is Image img) return img;
            if (image is int i && list != null && i >= 0 && i < list.Images.Count) return list.Images[i];
            return null;
        }

        internal void ApplyTo(Control c)
        {
            if (!backColor.IsEmpty && (backColor.A == 255 || !(c is TextBoxBase))) c.BackColor = backColor;
            if (!foreColor.IsEmpty) c.ForeColor = foreColor;
            if (fontData != null && !fontData.IsEmpty) c.Font = fontData.Apply(c.Font);
            ContentAlignment? ca = Align();
            if (ca.HasValue)
            {
                if (c is Label l) l.TextAlign = ca.Value;
                else if (c is ButtonBase b) b.TextAlign = ca.Value;
            }
            if (textHAlign != HAlign.Default && c is TextBox t)
                t.TextAlign = textHAlign == HAlign.Right ? HorizontalAlignment.Right
                    : textHAlign == HAlign.Center ? HorizontalAlignment.Center : HorizontalAlignment.Left;
            if (image is Image im)
            {
                if (c is Label l2) l2.Image = im;
                else if (c is ButtonBase b2) b2.Image = im;
            }
        }

        ContentAlignment? Align()
        {
            string v = (textVAlign ?? "").ToLowerInvariant();
            if (textHAlign == HAlign.Default && (v == "" || v == "default")) return null;
            int col = textHAlign == HAlign.Right ? 2 : textHAlign == HAlign.Center ? 1 : 0;
            int row = v == "top" ? 0 : v == "bottom" ? 2 : 1;
            return (ContentAlignment)(1 << (row * 4 + col));
        }
    }

    /// <summary>Keeps a control's Appearance and re-applies it when the appearance changes.</summary>
    internal sealed class AppearanceHost
    {
        readonly Control owner;
        Appearance appearance;
        internal AppearanceHost(Control owner) { this.owner = owner; }

        internal Appearance Get()
        {
            if (appearance == null) Set(new Appearance());
            return appearance;
        }

        internal void Set(Appearance value)
        {
            if (appearance != null) appearance.Changed -= OnChanged;
            appearance = value;
            if (appearance != null) { appearance.Changed += OnChanged; appearance.ApplyTo(owner); }
        }

        void OnChanged(object sender, EventArgs e) => appearance?.ApplyTo(owner);
    }

    public class ValueListItem
    {
        public ValueListItem() { }
        public ValueListItem(object dataValue, string displayText) { DataValue = dataValue; DisplayText = displayText; }
        public object DataValue { get; set; }
        public string DisplayText { get; set; }
        public object Tag { get; set; }
        public override string ToString() => DisplayText ?? Convert.ToString(DataValue) ?? "";
    }

    public class ValueListItemsCollection : IEnumerable<ValueListItem>
    {
        readonly List<ValueListItem> items = new List<ValueListItem>();
        internal event Action<ValueListItem> ItemAdded;
        internal event Action<ValueListItem> ItemRemoved;
        internal event Action Cleared;

        public int Count => items.Count;
        public ValueListItem this[int index] => items[index];
        public int IndexOf(ValueListItem item) => items.IndexOf(item);

        public ValueListItem Add(object dataValue) => Add(dataValue, Convert.ToString(dataValue));
        public ValueListItem Add(object dataValue, string displayText) => Add(new ValueListItem(dataValue, displayText));
        public ValueListItem Add(ValueListItem item) { items.Add(item); ItemAdded?.Invoke(item); return item; }
        public void AddRange(ValueListItem[] newItems) { if (newItems != null) foreach (var i in newItems) Add(i); }
        public void Remove(ValueListItem item) { if (items.Remove(item)) ItemRemoved?.Invoke(item); }
        public void Clear() { items.Clear(); Cleared?.Invoke(); }

        /// <summary>The first item whose DataValue equals the value (compared as text when the types differ).</summary>
        internal int IndexOfValue(object value)
        {
            for (int i = 0; i < items.Count; i++) if (Equals(items[i].DataValue, value)) return i;
            string s = Convert.ToString(value);
            for (int i = 0; i < items.Count; i++) if (string.Equals(Convert.ToString(items[i].DataValue), s, StringComparison.OrdinalIgnoreCase)) return i;
            return -1;
        }

        public IEnumerator<ValueListItem> GetEnumerator() => items.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => items.GetEnumerator();
    }

    public class ValueList
    {
        public ValueList() { }
        public ValueList(int id) { Id = id; }
        internal int Id { get; }
        public ValueListItemsCollection ValueListItems { get; } = new ValueListItemsCollection();
    }

    public static class Office2007ColorTable
    {
#pragma warning disable CS0067 // raised by nothing here: the colour scheme never changes
        public static event EventHandler ColorSchemeChanged;
#pragma warning restore CS0067
    }
}
