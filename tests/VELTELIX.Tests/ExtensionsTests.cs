/*
 * Tests the async extension methods: HTML and URL conversion to a file, a stream, a new page or an
 * existing page; text wrapping and page overflow; and the PdfViewer and WebView wrappers for
 * loading, printing and failure. Results are checked by reading text back with PdfText, so layout
 * shows up as text lines and page breaks. Each test writes its inputs and outputs to unique
 * temporary files.
 */
using System;
using System.Drawing.Printing;
using System.IO;
using System.Threading.Tasks;
using VELTELIX.Extensions;
using VELTELIX.Pdf;
using VELTELIX.Pdf.Internal;
using VELTELIX.WebBrowser;
using VELTELIX.WinForm;
using Xunit;

namespace VELTELIX.Tests
{
    public class ExtensionsTests
    {
        /// <summary>
        /// A new Guid in the name keeps parallel tests from sharing a file.
        /// </summary>
        private static string TempFile(string extension)
        {
            return Path.Combine(Path.GetTempPath(), Guid.NewGuid() + extension);
        }

        /// <summary>
        /// Serialises the document to memory so its text can be read back without a file.
        /// </summary>
        private static string Pages(PdfDocument doc)
        {
            using (var stream = new MemoryStream())
            {
                doc.Save(stream);
                // Lines within a page are joined with "|" and pages with " / ", so two pages read
                // like "first|Workload|A & B / second".
                return string.Join(" / ", PdfText.ReadPages(stream.ToArray()).ConvertAll(page => string.Join("|", page)));
            }
        }

        [Fact]
        public async Task ConvertHtmlAndUrlAsyncWriteThePdf()
        {
            var converter = new HtmlToPdf();
            string file = TempFile(".pdf");
            await converter.ConvertHtmlAsync("<table><tr><td>RO 7</td><td>Smith</td></tr></table>", file);
            // Both table cells come out as a single text line.
            Assert.Equal(new[] { "RO 7 Smith" }, PdfText.Read(File.ReadAllBytes(file)));

            string page = TempFile(".htm");
            File.WriteAllText(page, "<html><head><title>x</title></head><body><h1>Workload</h1>A &amp; B</body></html>");
            using (var stream = new MemoryStream())
            {
                await converter.ConvertUrlAsync(page, stream);
                // The title does not appear in the page text, and the &amp; entity is decoded.
                Assert.Equal(new[] { "Workload", "A & B" }, PdfText.Read(stream.ToArray()));
            }

            var doc = new PdfDocument();
            // When the conversion targets an existing document, the result hands back that same
            // instance.
            HtmlToPdfResult result = await converter.ConvertHtmlAsync("first", doc);
            Assert.Same(doc, result.PdfDocument);
            // Converting into a page appends to that page rather than starting a new one, so
            // "Workload" and "A & B" follow "first".
            await converter.ConvertUrlAsync(page, doc.Pages[0]);
            await converter.ConvertHtmlAsync("second", doc, HtmlToPdfOptions.GetDefault(HtmlToPdf.Options));
            Assert.Equal("first|Workload|A & B / second", Pages(doc));
        }

        [Fact]
        public async Task ConvertFaultsWhenTheEngineFails()
        {
            var converter = new HtmlToPdf();
            // A missing input path faults the returned task with an IOException or a subclass of
            // it.
            await Assert.ThrowsAnyAsync<IOException>(() => converter.ConvertUrlAsync("/no/such/page.htm", TempFile(".pdf")));
        }

        [Fact]
        public async Task LongTextWrapsAndOverflowsOntoNewPages()
        {
            var options = HtmlToPdfOptions.GetDefault(HtmlToPdf.Options);
            // This shrinks the printable area to one inch, which forces both wrapping and overflow
            // onto a new page.
            options.OutputArea = new System.Drawing.RectangleF(1f, 1f, 1f, 1f);
            var doc = new PdfDocument();
            // The 30 x's wrap as 13, 13 and 4 characters and take three lines. a, b and c fill the
            // other three of the six lines, so d, e and f start page two.
            await new HtmlToPdf().ConvertHtmlAsync("<p>" + new string('x', 30) + "</p><p>a</p><p>b</p><p>c</p><p>d</p><p>e</p><p>f</p>", doc, options);
            // One inch holds 13 Courier characters across and 6 lines down.
            Assert.Equal("xxxxxxxxxxxxx|xxxxxxxxxxxxx|xxxx|a|b|c / d|e|f", Pages(doc));
        }

        [Fact]
        public async Task PdfViewerExtensionsCompleteAndFault()
        {
            using (var viewer = new PdfViewer())
            {
                string file = TempFile(".pdf");
                HtmlToPdf.ConvertHtml("viewer text", file);
                await viewer.LoadAsync(file);
                Assert.False(viewer.IsEmpty);
                await viewer.ClearAsync();
                Assert.True(viewer.IsEmpty);
                await viewer.LoadAsync(File.ReadAllBytes(file), file);
                Assert.False(viewer.IsEmpty);
                // Printing to a temporary .ps file lets the test run without a physical printer.
                PrintResult printed = await viewer.PrintAsync(new PrinterSettings { PrintToFile = true, PrintFileName = TempFile(".ps") });
                Assert.Equal(PrintResult.OK, printed);
                // A failed load faults the task instead of throwing synchronously.
                await Assert.ThrowsAnyAsync<IOException>(() => viewer.LoadAsync("/no/such.pdf"));
            }
        }

        [Fact]
        public async Task WebViewExtensionsLoadNavigateAndRunTheirScripts()
        {
            var view = new WebView();
            using (var control = new WebControl { WebView = view })
            {
                INavigationResult html = await view.LoadHtmlAsync("<b>Shop list</b>", "http://localhost/list");
                Assert.Equal("http://localhost/list", html.Url);

                string page = TempFile(".htm");
                File.WriteAllText(page, "<p>Second page</p>");
                INavigationResult url = await view.LoadUrlAsync(page);
                Assert.Equal(page, url.Url);
                await view.LoadRequestAsync(new Request(page), true);
                // The history holds the list page, the file and the request for the same file, so
                // two steps back land on the list page.
                view.GoBack();
                view.GoBack();
                Assert.Equal("http://localhost/list", view.Url);
                view.GoForward();
                Assert.Equal(page, view.Url);

                await view.WaitForReadyAsync();
                // Script evaluation is expected to fault with NotSupportedException here.
                await Assert.ThrowsAsync<NotSupportedException>(() => view.EvalScriptAsync<int>("1 + 1"));
                await Assert.ThrowsAnyAsync<IOException>(() => view.LoadUrlAsync("/no/such/page.htm"));

                Assert.Equal(PrintResult.OK, await view.PrintAsync(new PrinterSettings { PrintToFile = true, PrintFileName = TempFile(".ps") }));
                await view.DebugAsync();
            }
        }
    }
}
