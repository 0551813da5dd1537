// Stand-in for the Elegant.Ui control suite, outside code that cannot be had here. Each control is the
// plain Windows Forms control it resembles, with only the members the product calls; it draws nothing of its own.
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Elegant.Ui
{
    /// <summary>Keeps the licence key it is given and grants nothing.</summary>
    public static class RibbonLicenser
    {
        public static string LicenseKey { get; set; }
    }

    public enum SizeToContentMode { None = 0, Width = 1, Height = 2, WidthAndHeight = 3 }

    /// <summary>Tab strip of ribbon tab pages; the current tab page is the selected tab.</summary>
    public class Ribbon : TabControl
    {
        public RibbonTabPage CurrentTabPage
        {
            get { return SelectedTab as RibbonTabPage; }
            set { SelectedTab = value; }
        }

        public event EventHandler CurrentTabPageChanged;

        protected override void OnSelectedIndexChanged(EventArgs e)
        {
            base.OnSelectedIndexChanged(e);
            CurrentTabPageChanged?.Invoke(this, e);
        }
    }

    public class RibbonTabPage : TabPage { }

    public class RibbonGroup : GroupBox { }

    public class RibbonContextualTabGroup : Component
    {
        public string Text { get; set; }
    }

    public class Button : System.Windows.Forms.Button
    {
        private Image _defaultLargeImage;

        public Image DefaultLargeImage
        {
            get { return _defaultLargeImage; }
            set { _defaultLargeImage = value; Image = value; }
        }

        public string Id { get; set; }
        public string KeyTip { get; set; }
        public string DescriptionText { get; set; }
    }

    /// <summary>A button that opens its popup menu below itself when clicked.</summary>
    public class DropDown : Button
    {
        public PopupMenu Popup { get; set; }

        protected override void OnClick(EventArgs e)
        {
            base.OnClick(e);
            if (Popup != null) Popup.Show(this, new Point(0, Height));
        }
    }

    public class SplitButton : DropDown { }

    public class DropDownColorPicker : DropDown { }

    /// <summary>A check box drawn as a button: each click toggles Checked.</summary>
    public class ToggleButton : CheckBox
    {
        private Image _defaultLargeImage;

        public ToggleButton()
        {
            Appearance = System.Windows.Forms.Appearance.Button;
        }

        public Image DefaultLargeImage
        {
            get { return _defaultLargeImage; }
            set { _defaultLargeImage = value; Image = value; }
        }

        public string Id { get; set; }
        public string KeyTip { get; set; }
        public string DescriptionText { get; set; }
    }

    /// <summary>A drop-down that lists controls, one under another.</summary>
    public class PopupMenu : ToolStripDropDown
    {
        public PopupMenu()
        {
            Items = new PopupMenuItems(this);
            // Mono cannot lay out a drop-down in its vertical stack layout; a top-down flow it can.
            LayoutStyle = ToolStripLayoutStyle.Flow;
            ((FlowLayoutSettings)LayoutSettings).FlowDirection = FlowDirection.TopDown;
        }

        /// <summary>Wraps into a further column at the screen's height, so every item stays on screen.</summary>
        public override Size GetPreferredSize(Size proposedSize)
        {
            return base.GetPreferredSize(new Size(proposedSize.Width, Screen.PrimaryScreen.WorkingArea.Height));
        }

        public new PopupMenuItems Items { get; private set; }

        public SizeToContentMode SizeToContent { get; set; }

        public class PopupMenuItems : Collection<Control>
        {
            private readonly PopupMenu _owner;

            internal PopupMenuItems(PopupMenu owner)
            {
                _owner = owner;
            }

            protected override void InsertItem(int index, Control item)
            {
                base.InsertItem(index, item);
                ((ToolStripDropDown)_owner).Items.Insert(index, new ToolStripControlHost(item));
            }

            protected override void RemoveItem(int index)
            {
                base.RemoveItem(index);
                ((ToolStripDropDown)_owner).Items.RemoveAt(index);
            }
        }
    }

    public class ApplicationMenu : Component { }

    public class ApplicationMenuRightPanePopupMenu : PopupMenu { }

    public class Label : System.Windows.Forms.Label { }

    public class Panel : System.Windows.Forms.Panel { }

    public class TextBox : System.Windows.Forms.TextBox { }

    public class ComboBox : System.Windows.Forms.ComboBox { }

    public class ListBox : System.Windows.Forms.ListBox { }

    public class NumericUpDown : System.Windows.Forms.NumericUpDown { }

    public class ProgressBar : System.Windows.Forms.ProgressBar { }

    public class Slider : TrackBar { }

    public class Separator : System.Windows.Forms.Label { }

    public class SplitContainer : System.Windows.Forms.SplitContainer { }

    public class Gallery : FlowLayoutPanel { }

    public class ButtonGroup : FlowLayoutPanel { }

    public class ScreenTip : ToolTip { }

    public class ColorDialog : System.Windows.Forms.ColorDialog { }

    public class ContextMenuExtenderProvider : Component { }

    /// <summary>Skins the frame of the form it is given; the stand-in leaves the frame as it is.</summary>
    public class FormFrameSkinner : Component
    {
        public Form Form { get; set; }
    }

    public class NavigationBarGroup : System.Windows.Forms.Panel { }

    public class StatusBar : System.Windows.Forms.Panel { }

    public class StatusBarPane : System.Windows.Forms.Panel { }

    public class StatusBarControlsArea : FlowLayoutPanel { }

    public class StatusBarNotificationsArea : FlowLayoutPanel { }

    /// <summary>Full-window view of pages listed down its side; the current page is the selected tab.</summary>
    public class BackstageView : TabControl
    {
        public BackstageViewPage CurrentPage
        {
            get { return SelectedTab as BackstageViewPage; }
            set { SelectedTab = value; }
        }
    }

    public class BackstageViewPage : TabPage { }

    public class BackstageViewButton : System.Windows.Forms.Button { }

    public class BackstageViewSeparator : System.Windows.Forms.Label { }
}
