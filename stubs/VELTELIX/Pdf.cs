// Stand-in for the PDF engine behind VELTELIX (HtmlToPdf, PdfDocument, the viewer's types). No
// renderer is rebuilt: HTML is converted to its text (see HtmlText), laid out in Courier lines on
// pages of the size and output area asked for, and written as a real PDF file; printing draws
// those lines through System.Drawing's PrintDocument.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Printing;
using System.IO;
using System.IO.Compression;
using System.Text;
using System.Text.RegularExpressions;
using VELTELIX.Base;
using VELTELIX.Pdf.Internal;
using VELTELIX.WebBrowser.DOM;

namespace VELTELIX.Pdf
{
    /// <summary>What a PDF viewer control does.</summary>
    public interface IPdfViewer
    {
        WaitableTask Load(string url);
        WaitableTask Load(byte[] pdfData, string fileName = null);
        WaitableTask Clear();
        WaitableTask Print(PrinterSettings printerSettings = null, PageSettings pageSettings = null);
    }

    public enum PdfViewerUIElement { Toolbar, Sidebar }

    public delegate void LaunchUrlHandler(object sender, LaunchUrlEventArgs e);

    public class LaunchUrlEventArgs : EventArgs
    {
        public LaunchUrlEventArgs(string url) { Url = url; }

        public string Url { get; private set; }
    }

    /// <summary>A search of a document's text; MatchCount tells how often the text was found.</summary>
    public class FindSession
    {
        internal FindSession(string documentText, string text, bool matchCase)
        {
            StringComparison comparison = matchCase ? StringComparison.Ordinal : StringComparison.OrdinalIgnoreCase;
            if (string.IsNullOrEmpty(text)) return;
            for (int at = documentText.IndexOf(text, comparison); at >= 0; at = documentText.IndexOf(text, at + text.Length, comparison))
                MatchCount++;
        }

        public int MatchCount { get; private set; }
    }

    public static class PdfPageSizes
    {
        /// <summary>A4 in inches.</summary>
        public static SizeF A4 { get { return new SizeF(8.27f, 11.69f); } }
    }

    public enum HtmlToPdfMode { Default, Highest, TableBasedLayout }

    /// <summary>Page size and output area in inches.</summary>
    public class HtmlToPdfOptions
    {
        public SizeF PageSize { get; set; }
        public RectangleF OutputArea { get; set; }
        public bool UsePrintMedia { get; set; }
        public HtmlToPdfMode Mode { get; set; }

        /// <summary>A copy of the options given, to convert with.</summary>
        public static HtmlToPdfOptions GetDefault(HtmlToPdfOptions options)
        {
            return (HtmlToPdfOptions)options.MemberwiseClone();
        }
    }

    /// <summary>Marks the converter that the asynchronous extension methods hang on.</summary>
    public interface IHtmlToPdfExtension { }

    public class HtmlToPdfResult
    {
        internal HtmlToPdfResult(PdfDocument document) { PdfDocument = document; }

        public PdfDocument PdfDocument { get; private set; }
    }

    /// <summary>Converts HTML, or the page at a URL, to PDF. Options holds the process-wide defaults.</summary>
    public class HtmlToPdf : IHtmlToPdfExtension
    {
        private static readonly HtmlToPdfOptions options = new HtmlToPdfOptions
        {
            PageSize = PdfPageSizes.A4,
            OutputArea = new RectangleF(1f, 1f, PdfPageSizes.A4.Width - 2f, PdfPageSizes.A4.Height - 2f),
        };

        public static HtmlToPdfOptions Options { get { return options; } }

        public static HtmlToPdfResult ConvertHtml(string html, PdfDocument doc, HtmlToPdfOptions options = null)
        {
            PdfPage page = doc.AddPage(options ?? Options);
            return ConvertHtml(html, page, options);
        }

        public static HtmlToPdfResult ConvertHtml(string html, PdfPage page, HtmlToPdfOptions options = null)
        {
            page.Write(HtmlText.From(html));
            return new HtmlToPdfResult(page.Document);
        }

        public static HtmlToPdfResult ConvertHtml(string html, string pdfFileName, HtmlToPdfOptions options = null)
        {
            var doc = new PdfDocument();
            HtmlToPdfResult result = ConvertHtml(html, doc, options);
            doc.Save(pdfFileName);
            return result;
        }

        public static HtmlToPdfResult ConvertHtml(string html, Stream stream, HtmlToPdfOptions options = null)
        {
            var doc = new PdfDocument();
            HtmlToPdfResult result = ConvertHtml(html, doc, options);
            doc.Save(stream);
            return result;
        }

        public static HtmlToPdfResult ConvertUrl(string url, PdfDocument doc, HtmlToPdfOptions options = null)
        {
            return ConvertHtml(Download(url), doc, options);
        }

        public static HtmlToPdfResult ConvertUrl(string url, PdfPage page, HtmlToPdfOptions options = null)
        {
            return ConvertHtml(Download(url), page, options);
        }

        public static HtmlToPdfResult ConvertUrl(string url, string pdfFileName, HtmlToPdfOptions options = null)
        {
            return ConvertHtml(Download(url), pdfFileName, options);
        }

        public static HtmlToPdfResult ConvertUrl(string url, Stream stream, HtmlToPdfOptions options = null)
        {
            return ConvertHtml(Download(url), stream, options);
        }

        private static string Download(string url)
        {
            return Encoding.UTF8.GetString(Base.Url.Read(url));
        }
    }

    /// <summary>One page: its size and output area in inches, and its lines of text.</summary>
    public class PdfPage
    {
        internal PdfPage(PdfDocument document, SizeF size, RectangleF area)
        {
            Document = document;
            Size = size;
            Area = area;
            Lines = new List<string>();
        }

        public PdfDocument Document { get; private set; }

        internal SizeF Size { get; private set; }
        internal RectangleF Area { get; private set; }
        internal List<string> Lines { get; private set; }

        /// <summary>Writes text from the next free line, wrapping at the area's width; what does
        /// not fit goes on new pages of the document.</summary>
        internal void Write(string text)
        {
            int columns = Math.Max(1, (int)(Area.Width * 72 / PdfText.CharWidth));
            int rows = Math.Max(1, (int)(Area.Height * 72 / PdfText.LineHeight));
            PdfPage page = this;
            foreach (string paragraph in text.Split(new[] { Environment.NewLine, "\n" }, StringSplitOptions.None))
            {
                string rest = paragraph;
                do
                {
                    if (page.Lines.Count >= rows) page = Document.AddPage(page.Size, page.Area);
                    string line = rest.Length > columns ? rest.Substring(0, columns) : rest;
                    page.Lines.Add(line);
                    rest = rest.Substring(line.Length);
                } while (rest.Length > 0);
            }
        }
    }

    /// <summary>A PDF document: made by HtmlToPdf, or read from a file; saved and printed.</summary>
    public class PdfDocument
    {
        public PdfDocument() { Pages = new List<PdfPage>(); }

        /// <summary>Reads the text of each page of a PDF file.</summary>
        public PdfDocument(string fileName) : this(File.ReadAllBytes(fileName)) { }

        internal PdfDocument(byte[] pdf) : this()
        {
            foreach (List<string> lines in PdfText.ReadPages(pdf))
                AddPage(PdfPageSizes.A4, new RectangleF(1f, 1f, PdfPageSizes.A4.Width - 2f, PdfPageSizes.A4.Height - 2f)).Lines.AddRange(lines);
        }

        public List<PdfPage> Pages { get; private set; }

        public string Title { get; set; }

        internal PdfPage AddPage(HtmlToPdfOptions options)
        {
            return AddPage(options.PageSize, options.OutputArea);
        }

        internal PdfPage AddPage(SizeF size, RectangleF area)
        {
            var page = new PdfPage(this, size, area);
            Pages.Add(page);
            return page;
        }

        public void Save(string fileName) { File.WriteAllBytes(fileName, PdfText.Write(this)); }

        public void Save(Stream stream)
        {
            byte[] data = PdfText.Write(this);
            stream.Write(data, 0, data.Length);
        }

        /// <summary>Prints each page's lines on the printer of printerSettings (the default printer
        /// when null), with no dialog; the task ends when the job has been handed on.</summary>
        public WaitableTask Print(PrinterSettings printerSettings, PageSettings pageSettings)
        {
            return WaitableTask.Run(() =>
            {
                using (var print = new PrintDocument())
                using (var font = new Font(FontFamily.GenericMonospace, 9f))
                {
                    if (printerSettings != null) print.PrinterSettings = printerSettings;
                    if (pageSettings != null) print.DefaultPageSettings = pageSettings;
                    print.DocumentName = Title ?? "PDF document";
                    print.PrintController = new StandardPrintController();
                    int next = 0;
                    print.PrintPage += (sender, e) =>
                    {
                        // Points, so each line lands where the page laid it out (its output
                        // area, in inches, and the line pitch).
                        e.Graphics.PageUnit = GraphicsUnit.Point;
                        if (next < Pages.Count)
                        {
                            PdfPage page = Pages[next];
                            float y = page.Area.Y * 72;
                            foreach (string line in page.Lines)
                            {
                                e.Graphics.DrawString(line, font, Brushes.Black, page.Area.X * 72, y);
                                y += PdfText.LineHeight;
                            }
                        }
                        next++;
                        e.HasMorePages = next < Pages.Count;
                    };
                    print.Print();
                }
                return WebBrowser.PrintResult.OK;
            });
        }
    }
}

namespace VELTELIX.Pdf.Runtime
{
    /// <summary>Licensing of the PDF engine. The stand-in holds no key.</summary>
    [Microsoft.VisualBasic.CompilerServices.StandardModule]
    public static class License
    {
        public static void AddLicense(string key) { }
    }
}

namespace VELTELIX.Pdf.Internal
{
    /// <summary>Writes pages of text lines as a PDF file (Courier, 9 pt), and reads the lines of
    /// text back from a PDF's content streams (plain or Flate-compressed, shown with Tj).</summary>
    public static class PdfText
    {
        public const float CharWidth = 5.4f;
        public const float LineHeight = 11f;

        public static bool IsPdf(byte[] data)
        {
            return data.Length >= 5 && Encoding.ASCII.GetString(data, 0, 5) == "%PDF-";
        }

        public static byte[] Write(PdfDocument doc)
        {
            var objects = new List<string> { null, null, "<< /Type /Font /Subtype /Type1 /BaseFont /Courier /Encoding /WinAnsiEncoding >>" };
            var kids = new StringBuilder();
            foreach (PdfPage page in doc.Pages)
            {
                var content = new StringBuilder();
                content.AppendFormat(CultureInfo, "BT /F1 9 Tf {0} TL {1} {2} Td\n", LineHeight, page.Area.X * 72, (page.Size.Height - page.Area.Y) * 72 - LineHeight);
                foreach (string line in page.Lines) content.Append("(").Append(Escape(line)).Append(") Tj T*\n");
                content.Append("ET");
                objects.Add(string.Format("<< /Length {0} >>\nstream\n{1}\nendstream", Latin1.GetByteCount(content.ToString()), content));
                int contentId = objects.Count;
                objects.Add(string.Format(CultureInfo, "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 {0} {1}] /Resources << /Font << /F1 3 0 R >> >> /Contents {2} 0 R >>",
                    page.Size.Width * 72, page.Size.Height * 72, contentId));
                kids.AppendFormat("{0} 0 R ", objects.Count);
            }
            objects[0] = "<< /Type /Catalog /Pages 2 0 R >>";
            objects[1] = string.Format("<< /Type /Pages /Kids [{0}] /Count {1} >>", kids, doc.Pages.Count);
            var pdf = new StringBuilder("%PDF-1.4\n");
            var offsets = new List<int>();
            for (int i = 0; i < objects.Count; i++)
            {
                offsets.Add(Latin1.GetByteCount(pdf.ToString()));
                pdf.AppendFormat("{0} 0 obj\n{1}\nendobj\n", i + 1, objects[i]);
            }
            int xref = Latin1.GetByteCount(pdf.ToString());
            pdf.AppendFormat("xref\n0 {0}\n0000000000 65535 f \n", objects.Count + 1);
            foreach (int offset in offsets) pdf.AppendFormat("{0:D10} 00000 n \n", offset);
            pdf.AppendFormat("trailer\n<< /Size {0} /Root 1 0 R{1} >>\nstartxref\n{2}\n%%EOF\n", objects.Count + 1,
                doc.Title == null ? string.Empty : " /Info << /Title (" + Escape(doc.Title) + ") >>", xref);
            return Latin1.GetBytes(pdf.ToString());
        }

        /// <summary>The lines of all pages.</summary>
        public static List<string> Read(byte[] pdf)
        {
            var lines = new List<string>();
            foreach (List<string> page in ReadPages(pdf)) lines.AddRange(page);
            return lines;
        }

        /// <summary>The lines of each content stream, a stream a page.</summary>
        public static List<List<string>> ReadPages(byte[] pdf)
        {
            if (!IsPdf(pdf)) throw new InvalidDataException("Not a PDF file.");
            string text = Latin1.GetString(pdf);
            var pages = new List<List<string>>();
            foreach (Match stream in Regex.Matches(text, @"<<(?<dict>(?:(?!>>\s*stream).)*)>>\s*stream\r?\n(?<data>.*?)\r?\n?endstream", RegexOptions.Singleline))
            {
                string content = stream.Groups["data"].Value;
                if (stream.Groups["dict"].Value.Contains("/FlateDecode"))
                {
                    byte[] raw = Latin1.GetBytes(content);
                    try
                    {
                        using (var inflate = new DeflateStream(new MemoryStream(raw, 2, raw.Length - 2), CompressionMode.Decompress))
                        using (var reader = new StreamReader(inflate, Latin1)) content = reader.ReadToEnd();
                    }
                    catch (InvalidDataException)
                    {
                        continue;
                    }
                }
                MatchCollection shown = Regex.Matches(content, @"\((?<s>(?:\\.|[^\\)])*)\)\s*Tj");
                if (shown.Count == 0) continue;
                var lines = new List<string>();
                foreach (Match m in shown) lines.Add(Regex.Replace(m.Groups["s"].Value, @"\\(.)", "$1"));
                pages.Add(lines);
            }
            return pages;
        }

        private static readonly Encoding Latin1 = Encoding.GetEncoding("ISO-8859-1");
        private static readonly IFormatProvider CultureInfo = System.Globalization.CultureInfo.InvariantCulture;

        private static string Escape(string text)
        {
            var escaped = new StringBuilder();
            foreach (char c in text)
            {
                if (c == '\\' || c == '(' || c == ')') escaped.Append('\\');
                escaped.Append(c > '\u00FF' ? '?' : c);
            }
            return escaped.ToString();
        }
    }
}
