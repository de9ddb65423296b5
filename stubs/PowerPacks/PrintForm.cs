// Stand-in for Microsoft.VisualBasic.PowerPacks.Printing.PrintForm, which this machine can't have:
// prints the image of a form through System.Drawing's PrintDocument (to the printer, to a file,
// or to a preview), scaled down to fit the page's margins.
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;
using System.Windows.Forms;

namespace Microsoft.VisualBasic.PowerPacks.Printing
{
    public class PrintForm : Component
    {
        public PrintForm(IContainer container)
        {
            container.Add(this);
            PrinterSettings = new PrinterSettings();
        }

        public Form Form { get; set; }

        public string DocumentName { get; set; }

        public PrintAction PrintAction { get; set; }

        public string PrintFileName { get; set; }

        public PrinterSettings PrinterSettings { get; set; }

        private static void Draw(Control control, Graphics canvas, Point at)
        {
            if (control.Width > 0 && control.Height > 0)
                using (var picture = new Bitmap(control.Width, control.Height))
                {
                    control.DrawToBitmap(picture, new Rectangle(Point.Empty, control.Size));
                    canvas.DrawImage(picture, at);
                }
            Point client = control is Form ? Point.Empty : at;
            for (int i = control.Controls.Count - 1; i >= 0; i--)
            {
                Control child = control.Controls[i];
                if (child.Visible) Draw(child, canvas, new Point(client.X + child.Left, client.Y + child.Top));
            }
        }

        public void Print()
        {
            using (var image = new Bitmap(Form.ClientSize.Width, Form.ClientSize.Height))
            using (var document = new PrintDocument())
            {
                // The form and, over it, each visible child control in turn (Mono's DrawToBitmap
                // draws a control without its children).
                using (Graphics canvas = Graphics.FromImage(image))
                    Draw(Form, canvas, Point.Empty);
                document.DocumentName = DocumentName;
                document.PrinterSettings = PrinterSettings ?? new PrinterSettings();
                if (PrintAction == PrintAction.PrintToFile)
                {
                    document.PrinterSettings.PrintToFile = true;
                    document.PrinterSettings.PrintFileName = PrintFileName;
                }
                document.PrintPage += (sender, e) =>
                {
                    // In points (the margin bounds are in hundredths of an inch), which every
                    // print surface, Mono's included, places as the page's own units.
                    e.Graphics.PageUnit = GraphicsUnit.Point;
                    RectangleF area = new RectangleF(e.MarginBounds.X * 0.72f, e.MarginBounds.Y * 0.72f, e.MarginBounds.Width * 0.72f, e.MarginBounds.Height * 0.72f);
                    float scale = System.Math.Min(1f, System.Math.Min(area.Width / image.Width, area.Height / image.Height));
                    e.Graphics.DrawImage(image, area.Left, area.Top, image.Width * scale, image.Height * scale);
                };
                if (PrintAction == PrintAction.PrintToPreview)
                {
                    using (var preview = new PrintPreviewDialog { Document = document }) preview.ShowDialog(Form);
                    return;
                }
                document.PrintController = new StandardPrintController();
                document.Print();
            }
        }
    }
}
