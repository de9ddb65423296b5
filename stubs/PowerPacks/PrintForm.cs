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

        public void Print()
        {
            using (var image = new Bitmap(Form.ClientSize.Width, Form.ClientSize.Height))
            using (var document = new PrintDocument())
            {
                Form.DrawToBitmap(image, new Rectangle(Point.Empty, image.Size));
                document.DocumentName = DocumentName;
                document.PrinterSettings = PrinterSettings ?? new PrinterSettings();
                if (PrintAction == PrintAction.PrintToFile)
                {
                    document.PrinterSettings.PrintToFile = true;
                    document.PrinterSettings.PrintFileName = PrintFileName;
                }
                document.PrintPage += (sender, e) =>
                {
                    Rectangle area = e.MarginBounds;
                    float scale = System.Math.Min(1f, System.Math.Min((float)area.Width / image.Width, (float)area.Height / image.Height));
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
