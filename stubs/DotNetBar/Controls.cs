// Stand-in for the DevComponents DotNetBar library (commercial, not served by any registry):
// the forms, bars, ribbon, tabs and controls the forms use, built on Windows Forms.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    public enum eDotNetBarStyle { Office2007, StyleManagerControlled, Metro }
    public enum eStyle { Office2007Blue, Office2010Black, Windows7Blue, Metro }
    public enum eCornerType { Square, Rounded }
    public enum eButtonStyle { Default, ImageAndText }
    public enum eButtonColor { Orange, OrangeWithBackground, BlueWithBackground }
    public enum eButtonTextAlignment { Left, Center, Right }
    public enum eImagePosition { Left, Top, Right, Bottom }
    public enum eHotTrackingStyle { Default, Image }
    public enum eOrientation { Horizontal, Vertical }
    public enum eHorizontalItemsAlignment { Left, Center, Right }
    public enum eVerticalItemsAlignment { Top, Middle, Bottom }
    public enum eItemAlignment { Near, Far }
    public enum eMenuVisibility { VisibleAlways, VisibleIfRecentlyUsed }
    public enum eBarType { Toolbar, StatusBar }

    public class Office2007Form : Form
    {
        public bool EnableGlass { get; set; }
    }

    public class Office2007RibbonForm : Office2007Form
    {
    }

    /// <summary>Keeps the style chosen for the application's forms; client panels take its colour.</summary>
    public class StyleManager : Component
    {
        private static eStyle style;

        internal static event EventHandler StyleChanged;

        /// <summary>The client panel's colour in the style: dark grey in the black, light blue in the blue.</summary>
        internal static Color CanvasColor
        {
            get
            {
                switch (style)
                {
                    case eStyle.Office2010Black: return Color.FromArgb(64, 64, 64);
                    case eStyle.Windows7Blue: return Color.FromArgb(219, 229, 241);
                    default: return SystemColors.Control;
                }
            }
        }

        public StyleManager()
        {
        }

        public StyleManager(IContainer container)
        {
            container.Add(this);
        }

        public eStyle ManagerStyle
        {
            get { return style; }
            // Only RibbonClientPanel listens to StyleChanged, so a new style recolours those
            // panels and nothing else. The stored style is static, shared by every StyleManager.
            // In DotNetBar, setting the style restyles all the controls that follow the manager.
            set { style = value; StyleChanged?.Invoke(this, EventArgs.Empty); }
        }
        public Metro.ColorTables.MetroColorGeneratorParameters MetroColorParameters { get; set; }
    }

    /// <summary>A control that shows a row of items in a tool strip.</summary>
    public class ItemStripControl : Control
    {
        internal readonly ToolStrip Strip = new ToolStrip();

        public ItemStripControl()
        {
            SetStyle(ControlStyles.SupportsTransparentBackColor, true);
            Items = new SubItemsCollection(OnItemsChanged);
            Strip.GripStyle = ToolStripGripStyle.Hidden;
            Strip.Dock = DockStyle.Fill;
            Strip.CanOverflow = false;
            Strip.Font = Font;
            Controls.Add(Strip);
            BackgroundStyle = new ElementStyle();
            BackgroundMouseOverStyle = new ElementStyle();
            TitleStyle = new ElementStyle();
            TitleStyleMouseOver = new ElementStyle();
        }

        public SubItemsCollection Items { get; }
        public ElementStyle BackgroundStyle { get; }
        public ElementStyle BackgroundMouseOverStyle { get; }
        public ElementStyle TitleStyle { get; }
        public ElementStyle TitleStyleMouseOver { get; }
        public eDotNetBarStyle Style { get; set; }
        public int ItemSpacing { get; set; }
        public bool AntiAlias { get; set; }
        public string LicenseKey { get; set; }

        internal virtual void OnItemsChanged()
        {
            SubItemsCollection.Fill(Strip.Items, Items.Views(false));
        }

        /// <summary>Items show in the bar's font, as the forms' other controls do.</summary>
        protected override void OnFontChanged(EventArgs e)
        {
            Strip.Font = Font;
            base.OnFontChanged(e);
        }
    }

    /// <summary>A bar of items; the status bar of the main window.</summary>
    public class Bar : ItemStripControl, ISupportInitialize
    {
        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }

        public eBarType BarType { get; set; }
        public bool CanAutoHide { get; set; }
        public bool Stretch { get; set; }
    }

    /// <summary>A group of items on a ribbon panel with its title under them.</summary>
    public class RibbonBar : ItemStripControl
    {
        private readonly Label title = new Label();

        public RibbonBar()
        {
            title.Dock = DockStyle.Bottom;
            title.TextAlign = ContentAlignment.MiddleCenter;
            title.Height = 16;
            title.BackColor = SystemColors.Control;
            Controls.Add(title);
            Strip.Dock = DockStyle.Fill;
            Strip.BringToFront();
        }

        public event EventHandler ItemClick;

        public bool AutoOverflowEnabled { get; set; }
        public bool ContainerControlProcessDialogKey { get; set; }
        public eHorizontalItemsAlignment HorizontalItemAlignment { get; set; }
        public eVerticalItemsAlignment VerticalItemAlignment { get; set; }

        public bool TitleVisible
        {
            get { return title.Visible; }
            set { title.Visible = value; }
        }

        protected override void OnTextChanged(EventArgs e)
        {
            title.Text = Text;
            base.OnTextChanged(e);
        }

        internal override void OnItemsChanged()
        {
            base.OnItemsChanged();
            foreach (BaseItem item in Items)
            {
                item.Click -= RaiseItemClick;
                item.Click += RaiseItemClick;
            }
        }

        private void RaiseItemClick(object sender, EventArgs e)
        {
            ItemClick?.Invoke(sender, e);
        }
    }

    public class RibbonPanel : Panel
    {
        public RibbonPanel()
        {
            Style = new ElementStyle();
            StyleMouseDown = new ElementStyle();
            StyleMouseOver = new ElementStyle();
        }

        public eDotNetBarStyle ColorSchemeStyle { get; set; }
        public ElementStyle Style { get; }
        public ElementStyle StyleMouseDown { get; }
        public ElementStyle StyleMouseOver { get; }
    }

    /// <summary>A ribbon tab: checking it shows its panel and hides the other tabs' panels.</summary>
    public class RibbonTabItem : ButtonItem
    {
        private RibbonPanel panel;

        public RibbonPanel Panel
        {
            get { return panel; }
            set { panel = value; OnCheckedChanged(); }
        }

        internal override void OnCheckedChanged()
        {
            if (Checked && Container != null)
            {
                foreach (BaseItem item in Container)
                {
                    RibbonTabItem other = item as RibbonTabItem;
                    if (other != null && other != this && other.Checked)
                        other.Checked = false;
                }
            }
            if (panel != null)
                panel.Visible = Checked;
        }

        protected override void OnClick()
        {
            Checked = true;
            base.OnClick();
        }

        internal override ToolStripItem CreateView(bool inMenu)
        {
            return new ToolStripButton();
        }

        internal override void UpdateView()
        {
            base.UpdateView();
            ((ToolStripButton)View).Checked = Checked;
        }
    }

    public class SystemTextStrings
    {
        public string MaximizeRibbonText { get; set; }
        public string MinimizeRibbonText { get; set; }
        public string QatAddItemText { get; set; }
        public string QatCustomizeMenuLabel { get; set; }
        public string QatCustomizeText { get; set; }
        public string QatDialogAddButton { get; set; }
        public string QatDialogCancelButton { get; set; }
        public string QatDialogCaption { get; set; }
        public string QatDialogCategoriesLabel { get; set; }
        public string QatDialogOkButton { get; set; }
        public string QatDialogPlacementCheckbox { get; set; }
        public string QatDialogRemoveButton { get; set; }
        public string QatPlaceAboveRibbonText { get; set; }
        public string QatPlaceBelowRibbonText { get; set; }
        public string QatRemoveItemText { get; set; }
    }

    /// <summary>
    /// The ribbon: the File button and the tabs in a strip on top, the panels below.
    /// </summary>
    public class RibbonControl : ItemStripControl
    {
        public RibbonControl()
        {
            Strip.Dock = DockStyle.Top;
            QuickToolbarItems = new SubItemsCollection(null);
            SystemText = new SystemTextStrings();
        }

        public SubItemsCollection QuickToolbarItems { get; }
        public SystemTextStrings SystemText { get; }
        public bool AutoExpand { get; set; }
        public bool AutoKeyboardExpand { get; set; }
        public bool CaptionVisible { get; set; }
        public Font KeyTipsFont { get; set; }
        public int TabGroupHeight { get; set; }
    }

    public class SuperTabControlPanel : Panel
    {
        public SuperTabItem TabItem { get; set; }
    }

    public class SuperTabControlBox : BaseItem
    {
        public BaseItem CloseBox { get; } = new BaseItem();
        public BaseItem MenuBox { get; } = new BaseItem();
    }

    /// <summary>A tab of a SuperTabControl; its AttachedControl shows while it is selected.</summary>
    public class SuperTabItem : BaseItem
    {
        internal SuperTabControl Owner;

        public Control AttachedControl { get; set; }
        public bool GlobalItem { get; set; }

        public bool IsSelected
        {
            get { return Owner != null && Owner.SelectedTab == this; }
        }

        protected override void OnClick()
        {
            if (Owner != null)
                Owner.SelectedTab = this;
            base.OnClick();
        }

        internal override void OnVisibleChanged()
        {
            Owner?.ShowSelected();
        }

        internal override ToolStripItem CreateView(bool inMenu)
        {
            return new ToolStripButton();
        }

        internal override void UpdateView()
        {
            base.UpdateView();
            ((ToolStripButton)View).Checked = IsSelected;
        }
    }

    /// <summary>
    /// Tabs in a strip on top and the selected tab's panel below. A hidden tab is not shown and,
    /// when it was selected, the first visible tab takes its place.
    /// </summary>
    public class SuperTabControl : ItemStripControl, ISupportInitialize
    {
        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }

        private SuperTabItem selected;
        private int selectedIndex;

        public SuperTabControl()
        {
            Strip.Dock = DockStyle.Top;
            ControlBox = new SuperTabControlBox();
        }

        public SuperTabControlBox ControlBox { get; }
        /// <summary>
        /// Only stored: the tabs here cannot be dragged to new places, while in DotNetBar true lets
        /// the user reorder tabs by dragging.
        /// </summary>
        public bool ReorderTabsEnabled { get; set; }
        public Font SelectedTabFont { get; set; }
        public Font TabFont { get; set; }

        public SubItemsCollection Tabs
        {
            get { return Items; }
        }

        public SuperTabItem SelectedTab
        {
            get { return selected; }
            set { selected = value; ShowSelected(); }
        }

        public int SelectedTabIndex
        {
            get { return selected == null ? selectedIndex : Tabs.IndexOf(selected); }
            set
            {
                selectedIndex = value;
                if (value >= 0 && value < Tabs.Count)
                    SelectedTab = Tabs[value] as SuperTabItem;
            }
        }

        internal override void OnItemsChanged()
        {
            base.OnItemsChanged();
            foreach (BaseItem item in Tabs)
            {
                SuperTabItem tab = item as SuperTabItem;
                if (tab != null)
                    tab.Owner = this;
            }
            if (selected == null && selectedIndex < Tabs.Count)
                selected = Tabs[selectedIndex] as SuperTabItem;
            ShowSelected();
        }

        internal void ShowSelected()
        {
            if (selected != null && !selected.Visible)
            {
                selected = null;
                foreach (BaseItem item in Tabs)
                {
                    SuperTabItem tab = item as SuperTabItem;
                    if (tab != null && tab.Visible)
                    {
                        selected = tab;
                        break;
                    }
                }
            }
            foreach (BaseItem item in Tabs)
            {
                SuperTabItem tab = item as SuperTabItem;
                if (tab == null)
                    continue;
                if (tab.AttachedControl != null)
                    tab.AttachedControl.Visible = tab == selected;
                tab.UpdateView();
            }
        }
    }

    public class LabelX : Label
    {
        public ElementStyle BackgroundStyle { get; } = new ElementStyle();
    }

    public class ButtonX : Button
    {
        /// <summary>
        /// ColorTable, Style, ImageTextSpacing and TextAlignment are only stored, and the button
        /// draws as a plain Windows Forms Button. DotNetBar's ButtonX paints itself with the chosen
        /// colour table and style.
        /// </summary>
        public eButtonColor ColorTable { get; set; }
        public eDotNetBarStyle Style { get; set; }
        public int ImageTextSpacing { get; set; }
        public eButtonTextAlignment TextAlignment { get; set; }
    }
}

namespace DevComponents.DotNetBar.Controls
{
    public class CheckBoxX : CheckBox
    {
        public ElementStyle BackgroundStyle { get; } = new ElementStyle();
        public eDotNetBarStyle Style { get; set; }
        /// <summary>
        /// A separate stored value here that neither follows nor changes Checked; in DotNetBar,
        /// CheckValue moves with the check state.
        /// </summary>
        public object CheckValue { get; set; }
    }

    public class DataGridViewX : DataGridView
    {
        /// <summary>
        /// Only stored, with no effect on drawing; in DotNetBar it highlights the column headers of
        /// the selected cells.
        /// </summary>
        public bool HighlightSelectedColumnHeaders { get; set; }
    }

    public class DataGridViewLabelXColumn : DataGridViewTextBoxColumn
    {
        public string Text { get; set; }
        public StringAlignment TextAlignment { get; set; }
    }
}

namespace DevComponents.DotNetBar.Ribbon
{
    /// <summary>A panel in the colour of the style that the StyleManager holds.</summary>
    public class RibbonClientPanel : Panel
    {
        public RibbonClientPanel()
        {
            StyleManager.StyleChanged += ApplyStyle;
            ApplyStyle(null, EventArgs.Empty);
        }

        private void ApplyStyle(object sender, EventArgs e)
        {
            BackColor = StyleManager.CanvasColor;
        }

        protected override void Dispose(bool disposing)
        {
            StyleManager.StyleChanged -= ApplyStyle;
            base.Dispose(disposing);
        }

        public Color CanvasColor { get; set; }
        public ElementStyle Style { get; } = new ElementStyle();
        public ElementStyle StyleMouseDown { get; } = new ElementStyle();
        public ElementStyle StyleMouseOver { get; } = new ElementStyle();
    }
}

namespace DevComponents.DotNetBar.Metro.ColorTables
{
    public struct MetroColorGeneratorParameters
    {
        public MetroColorGeneratorParameters(Color canvasColor, Color baseColor)
        {
            CanvasColor = canvasColor;
            BaseColor = baseColor;
        }

        public Color CanvasColor { get; }
        public Color BaseColor { get; }
    }
}

namespace DevComponents.AdvTree
{
    internal static class NamespaceHolder
    {
    }
}
