/*
 * Builds a window holding a SmartControl of self-drawn text items and a status label, and routes
 * hover and click events into that label. TextItem measures and paints its own text, MenuItem adds
 * only the drop-down attribute so its child items open in a DropDownForm, and Main fills the
 * items, disables one and focuses the control once the form is shown.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Xceed.SmartUI;
using Xceed.SmartUI.Attributes;
using Xceed.SmartUI.Forms;

// A SmartControl with a few items: hover highlights, clicks, the arrow keys, Enter and the
// Alt+letter mnemonics are reported in the status line; "More" opens a drop-down.
class TextItem : SmartItem
{
    public TextItem(string text) : base(text) { FitWidthToLayout = true; }

    protected override Size CalculateSize(Graphics graphics, Font font, StringFormat format)
    {
        // Adds 8 pixels on each side and 5 above and below: text measuring 40.3 by 15.2 rounds up
        // to 41 by 16 and gives 57 by 26.
        Size size = Size.Ceiling(graphics.MeasureString(Text, font, PointF.Empty, format));
        return new Size(size.Width + 16, size.Height + 10);
    }

    protected override void PaintForeground(SmartItemPaintEventArgs e)
    {
        Color text = IsEnabled ? ForeColor : SystemColors.GrayText;
        // Selected wins over hover, and its highlight text colour replaces the grey of a disabled
        // item.
        if (Selected)
        {
            e.SmartPaint.FillRectangle(SystemColors.Highlight, e.Bounds);
            text = SystemColors.HighlightText;
        }
        else if (HasMouseOver)
            e.SmartPaint.FillShadeRectangle(e.Bounds, Color.White, Color.LightSteelBlue);
        Rectangle bounds = e.Bounds;
        // Removes the 8-pixel side padding that CalculateSize added, so the text sits where it was
        // measured.
        bounds.Inflate(-8, 0);
        e.SmartPaint.DrawText(Text, Font, text, bounds, UseMnemonic);
    }
}

[DropDown(typeof(DropDownForm))]
class MenuItem : TextItem
{
    public MenuItem(string text) : base(text) { }
}

static class Program
{
    [STAThread]
    static void Main()
    {
        Application.EnableVisualStyles();
        Form form = new Form { Text = "SmartUI example", ClientSize = new Size(320, 240) };
        Label status = new Label { Dock = DockStyle.Bottom, Height = 24, BorderStyle = BorderStyle.Fixed3D };
        SmartControl control = new SmartControl { Dock = DockStyle.Fill, BackColor = Color.White };
        control.Items.Margins = new Xceed.SmartUI.UIStyle.Margins(6, 6, 6, 6);
        control.Font = new Font(control.Font.FontFamily, 10f);

        foreach (string text in new[] { "&New", "&Open", "&Save", "Save &As", "&Print" })
        {
            TextItem item = new TextItem(text) { ToolTipText = "Does " + text.Replace("&", "") };
            // Each loop pass has its own item variable, so every handler reports its own item.
            item.MouseEnter += delegate { status.Text = "Over " + item.Text.Replace("&", ""); };
            control.Items.Add(item);
        }
        // Index 3 is Save As, which then paints grey.
        control.Items[3].Enabled = false;

        MenuItem more = new MenuItem("&More \u25BE");
        more.Items.Add(new TextItem("&Export"));
        more.Items.Add(new TextItem("E&mail"));
        control.Items.Add(more);

        control.ItemClick += delegate(object sender, SmartItemClickEventArgs e)
        {
            status.Text = "Clicked " + e.Item.Text.Replace("&", "") + " (" + e.ClickSource + ")";
        };

        // The label is added last, so Windows Forms docks it to the bottom first and the filled
        // control takes the rest.
        form.Controls.Add(control);
        form.Controls.Add(status);
        form.Shown += delegate { control.Focus(); control.Items[1].Select(); status.Text = "Arrows, Enter, Alt+letter or the mouse"; };
        Application.Run(form);
    }
}
