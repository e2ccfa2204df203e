// Stand-in for the DevComponents DotNetBar library (commercial, not served by any registry):
// the item types the forms use, each shown through a Windows Forms ToolStrip item.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    /// <summary>
    /// Items of a bar, menu or container. Adding or removing one rebuilds the owner's view.
    /// </summary>
    public class SubItemsCollection : Collection<BaseItem>
    {
        private readonly Action changed;

        internal SubItemsCollection(Action changed)
        {
            this.changed = changed;
        }

        public BaseItem this[string name]
        {
            get
            {
                foreach (BaseItem item in this)
                {
                    if (item.Name == name)
                        return item;
                }
                return null;
            }
        }

        public void AddRange(BaseItem[] items)
        {
            foreach (BaseItem item in items)
                Add(item);
        }

        /// <summary>Rebuilds the owner's view, as when an item is added.</summary>
        internal void Changed()
        {
            changed?.Invoke();
        }

        protected override void InsertItem(int index, BaseItem item)
        {
            item.Container = this;
            base.InsertItem(index, item);
            changed?.Invoke();
        }

        protected override void RemoveItem(int index)
        {
            base.RemoveItem(index);
            changed?.Invoke();
        }

        protected override void ClearItems()
        {
            base.ClearItems();
            changed?.Invoke();
        }

        /// <summary>The views of the items, in order, as a strip or a menu shows them.</summary>
        internal List<ToolStripItem> Views(bool inMenu)
        {
            List<ToolStripItem> views = new List<ToolStripItem>();
            foreach (BaseItem item in this)
            {
                if (item.BeginGroup && views.Count > 0)
                    views.Add(item.Separator ?? (item.Separator = new ToolStripSeparator()));
                views.AddRange(item.Views(inMenu));
            }
            return views;
        }

        /// <summary>
        /// Makes target hold views in order, moving only what changed: a hosted control that is
        /// taken out and put back loses its place on the strip.
        /// </summary>
        internal static void Fill(ToolStripItemCollection target, List<ToolStripItem> views)
        {
            for (int i = target.Count - 1; i >= 0; i--)
            {
                if (!views.Contains(target[i]))
                    target.RemoveAt(i);
            }
            for (int i = 0; i < views.Count; i++)
            {
                if (i < target.Count && target[i] == views[i])
                    continue;
                if (target.Contains(views[i]))
                    target.Remove(views[i]);
                target.Insert(i, views[i]);
            }
        }
    }

    public class ElementStyle
    {
        public string Class { get; set; }
        public eCornerType CornerType { get; set; }
    }

    public class BaseItem : Component
    {
        private string text = "";
        private bool visible = true;
        private bool enabled = true;
        private Image image;
        private string tooltip;
        internal ToolStripItem View;
        internal ToolStripSeparator Separator;
        internal SubItemsCollection Container;

        public BaseItem()
        {
            SubItems = new SubItemsCollection(OnSubItemsChanged);
        }

        public event EventHandler Click;
        public event EventHandler DoubleClick;

        public string Name { get; set; }
        public object Tag { get; set; }
        public bool BeginGroup { get; set; }
        public bool ClickAutoRepeat { get; set; }
        public bool CanCustomize { get; set; }
        public bool RecentlyUsed { get; set; }
        public eItemAlignment ItemAlignment { get; set; }
        public eMenuVisibility MenuVisibility { get; set; }
        public SubItemsCollection SubItems { get; }

        public virtual string Text
        {
            get { return text; }
            set { text = value; UpdateView(); }
        }

        public bool Visible
        {
            get { return visible; }
            set
            {
                visible = value;
                UpdateView();
                // Mono lays out again only items that were shown at the last layout.
                View?.Owner?.PerformLayout();
                OnVisibleChanged();
            }
        }

        public bool Enabled
        {
            get { return enabled; }
            set { enabled = value; UpdateView(); }
        }

        public Image Image
        {
            get { return image; }
            set { image = value; UpdateView(); }
        }

        public string Tooltip
        {
            get { return tooltip; }
            set { tooltip = value; UpdateView(); }
        }

        /// <summary>Clicks the item as a user would.</summary>
        public void RaiseClick()
        {
            if (enabled)
                OnClick();
        }

        protected virtual void OnClick()
        {
            Click?.Invoke(this, EventArgs.Empty);
        }

        internal void RaiseDoubleClick()
        {
            DoubleClick?.Invoke(this, EventArgs.Empty);
        }

        internal virtual void OnVisibleChanged()
        {
        }

        internal virtual void OnSubItemsChanged()
        {
        }

        internal virtual IEnumerable<ToolStripItem> Views(bool inMenu)
        {
            if (View == null)
            {
                View = CreateView(inMenu);
                View.Click += (s, e) => { if (!(View is ToolStripSplitButton)) RaiseClick(); };
                View.DoubleClickEnabled = true;
                View.DoubleClick += (s, e) => RaiseDoubleClick();
                UpdateView();
            }
            return new[] { View };
        }

        internal virtual ToolStripItem CreateView(bool inMenu)
        {
            return new ToolStripLabel();
        }

        internal virtual void UpdateView()
        {
            if (View == null)
                return;
            View.Text = ViewText;
            View.Available = visible;
            View.Enabled = enabled;
            View.Image = image;
            View.ToolTipText = tooltip;
        }

        internal virtual string ViewText
        {
            get { return text; }
        }
    }

    public class LabelItem : BaseItem
    {
    }

    public class ButtonItem : BaseItem
    {
        private bool isChecked;

        public bool AutoCheckOnClick { get; set; }
        public string OptionGroup { get; set; }
        /// <summary>
        /// These appearance settings are only stored and nothing here reads them, so they change
        /// nothing on screen, unlike DotNetBar, which draws the button by them.
        /// </summary>
        public eButtonStyle ButtonStyle { get; set; }
        public eButtonColor ColorTable { get; set; }
        public eImagePosition ImagePosition { get; set; }
        public eHotTrackingStyle HotTrackingStyle { get; set; }
        public int ImagePaddingVertical { get; set; }
        public int ImagePaddingHorizontal { get; set; }
        public Size ImageFixedSize { get; set; }
        public int SubItemsExpandWidth { get; set; }
        public bool AutoExpandOnClick { get; set; }
        public bool ShowSubItems { get; set; }

        public bool Checked
        {
            get { return isChecked; }
            set
            {
                isChecked = value;
                if (value && !string.IsNullOrEmpty(OptionGroup) && Container != null)
                {
                    foreach (BaseItem item in Container)
                    {
                        ButtonItem other = item as ButtonItem;
                        if (other != null && other != this && other.OptionGroup == OptionGroup)
                            other.Checked = false;
                    }
                }
                OnCheckedChanged();
                UpdateView();
            }
        }

        internal virtual void OnCheckedChanged()
        {
        }

        protected override void OnClick()
        {
            if (AutoCheckOnClick)
                Checked = string.IsNullOrEmpty(OptionGroup) ? !Checked : true;
            base.OnClick();
        }

        /// <summary>
        /// A menu item in a menu; in a bar a button, or a split button while it has sub-items.
        /// </summary>
        internal override ToolStripItem CreateView(bool inMenu)
        {
            if (inMenu)
                return new ToolStripMenuItem();
            if (SubItems.Count == 0)
                return new ToolStripButton { TextImageRelation = TextImageRelation.ImageAboveText };
            ToolStripSplitButton split = new ToolStripSplitButton();
            split.ButtonClick += (s, e) => RaiseClick();
            split.TextImageRelation = TextImageRelation.ImageAboveText;
            return split;
        }

        internal override void OnSubItemsChanged()
        {
            if (View is ToolStripButton || View is ToolStripSplitButton && SubItems.Count == 0)
            {
                View = null;
                Container?.Changed();
                return;
            }
            ToolStripDropDownItem drop = View as ToolStripDropDownItem;
            if (drop != null)
                SubItemsCollection.Fill(drop.DropDownItems, SubItems.Views(true));
        }

        internal override void UpdateView()
        {
            base.UpdateView();
            ToolStripMenuItem menu = View as ToolStripMenuItem;
            if (menu != null)
                menu.Checked = isChecked;
            ToolStripButton button = View as ToolStripButton;
            if (button != null)
                button.Checked = isChecked;
            ToolStripSplitButton split = View as ToolStripSplitButton;
            if (split != null)
            {
                split.BackColor = isChecked ? SystemColors.GradientActiveCaption : Color.Empty;
                if (split.DropDownItems.Count == 0)
                    SubItemsCollection.Fill(split.DropDownItems, SubItems.Views(true));
            }
        }
    }

    /// <summary>
    /// The File button: its sub-items, flattened from their containers, make its menu.
    /// </summary>
    public class Office2007StartButton : ButtonItem
    {
        internal override ToolStripItem CreateView(bool inMenu)
        {
            ToolStripDropDownButton button = new ToolStripDropDownButton();
            button.ShowDropDownArrow = false;
            SubItemsCollection.Fill(button.DropDownItems, SubItems.Views(true));
            return button;
        }

        internal override void UpdateView()
        {
            if (View == null)
                return;
            View.Text = Text;
            View.Available = Visible;
        }
    }

    public class QatCustomizeItem : BaseItem
    {
    }

    /// <summary>
    /// Holds items for layout only; its items show in its place.
    /// </summary>
    public class ItemContainer : BaseItem
    {
        public ItemContainer()
        {
            BackgroundStyle = new ElementStyle();
            TitleStyle = new ElementStyle();
        }

        public ElementStyle BackgroundStyle { get; }
        public ElementStyle TitleStyle { get; }
        /// <summary>
        /// These layout settings are only stored and never read, so they do not arrange the items
        /// as DotNetBar's container does.
        /// </summary>
        public eOrientation LayoutOrientation { get; set; }
        public eHorizontalItemsAlignment HorizontalItemAlignment { get; set; }
        public int ItemSpacing { get; set; }
        public Size MinimumSize { get; set; }
        public Size FixedSize { get; set; }
        public bool ResizeItemsToFit { get; set; }

        internal override IEnumerable<ToolStripItem> Views(bool inMenu)
        {
            return SubItems.Views(inMenu);
        }

        internal override void OnSubItemsChanged()
        {
            Container?.Changed();
        }
    }

    public class SwitchButtonItem : BaseItem
    {
        private bool value;

        public event EventHandler ValueChanged;

        public bool Value
        {
            get { return value; }
            set
            {
                if (this.value == value)
                    return;
                this.value = value;
                UpdateView();
                ValueChanged?.Invoke(this, EventArgs.Empty);
            }
        }

        protected override void OnClick()
        {
            Value = !Value;
            base.OnClick();
        }

        internal override ToolStripItem CreateView(bool inMenu)
        {
            return new ToolStripButton();
        }

        internal override string ViewText
        {
            get { return (Text.Length > 0 ? Text + " " : "") + (value ? "ON" : "OFF"); }
        }
    }

    public class ComboBoxItem : BaseItem
    {
        private readonly ToolStripComboBox combo = new ToolStripComboBox();

        public ComboBoxItem()
        {
            // Mono's finalizer of a hosted control fails when End stops the program.
            GC.SuppressFinalize(combo);
            combo.DropDownStyle = ComboBoxStyle.DropDownList;
            combo.SelectedIndexChanged += (s, e) => SelectedIndexChanged?.Invoke(this, e);
        }

        public event EventHandler SelectedIndexChanged;

        public ComboBox.ObjectCollection Items
        {
            get { return combo.Items; }
        }

        public int SelectedIndex
        {
            get { return combo.SelectedIndex; }
            set { combo.SelectedIndex = value; }
        }

        public override string Text
        {
            get { return combo.Text; }
            set { combo.Text = value; }
        }

        public int DropDownHeight
        {
            get { return combo.DropDownHeight; }
            set { combo.DropDownHeight = value; }
        }

        /// <summary>
        /// ItemHeight is only stored and never passed to the hosted combo box, unlike DotNetBar,
        /// where it sets the height of the list's items.
        /// </summary>
        public int ItemHeight { get; set; }

        internal override ToolStripItem CreateView(bool inMenu)
        {
            return combo;
        }

        internal override void UpdateView()
        {
            View.Available = Visible;
            View.Enabled = Enabled;
        }
    }

    public class ProgressBarItem : BaseItem
    {
        private int minimum;
        private int maximum = 100;
        private int value;
        private readonly ToolStripProgressBar bar = new ToolStripProgressBar();

        public ProgressBarItem()
        {
            GC.SuppressFinalize(bar);
            BackStyle = new ElementStyle();
        }

        public ElementStyle BackStyle { get; }
        /// <summary>
        /// Both are only stored: the system draws the Windows Forms bar, so neither the gradient
        /// angle nor the text setting shows, unlike in DotNetBar.
        /// </summary>
        public float ChunkGradientAngle { get; set; }
        public bool TextVisible { get; set; }

        public int Minimum
        {
            get { return minimum; }
            set { minimum = value; UpdateView(); }
        }

        public int Maximum
        {
            get { return maximum; }
            set { maximum = value; UpdateView(); }
        }

        public int Value
        {
            get { return value; }
            set { this.value = value; UpdateView(); }
        }

        public int Width
        {
            get { return bar.Width; }
            set { bar.Width = value; }
        }

        internal override ToolStripItem CreateView(bool inMenu)
        {
            return bar;
        }

        internal override void UpdateView()
        {
            bar.Minimum = 0;
            bar.Maximum = Math.Max(maximum - minimum, 0);
            bar.Value = Math.Min(Math.Max(value - minimum, 0), bar.Maximum);
            bar.ToolTipText = Text;
            bar.Available = Visible;
        }
    }

    /// <summary>A spinner drawn as a turning character while it runs.</summary>
    public class CircularProgressItem : BaseItem
    {
        private static readonly string[] frames = { "|", "/", "-", "\\" };
        private readonly Timer timer = new Timer();
        private int frame;

        public CircularProgressItem()
        {
            timer.Interval = 150;
            timer.Tick += (s, e) => { frame = (frame + 1) % frames.Length; UpdateView(); };
        }

        /// <summary>
        /// The color is only stored, since the spinner is plain text drawn in the strip's own
        /// color.
        /// </summary>
        public Color ProgressColor { get; set; }

        public bool IsRunning
        {
            get { return timer.Enabled; }
        }

        public void Start()
        {
            timer.Start();
            UpdateView();
        }

        public void Stop()
        {
            timer.Stop();
            UpdateView();
        }

        internal override string ViewText
        {
            get { return timer.Enabled ? frames[frame] : " "; }
        }
    }
}
