/*
 * Tests PdfViewer's loading from a path or from bytes, find sessions, saving, clearing, printing
 * and link launching. Each PDF is produced by MakePdf from HTML. Load, Clear and Print return
 * objects that the tests wait on with WaitOne; those objects report failure through Exception
 * instead of throwing. The link test needs DESKTOP_OPEN_LOG set and the desktop stubs on PATH.
 */
using System;
using System.Collections.Generic;
using System.Drawing.Printing;
using System.IO;
using VELTELIX.Pdf;
using VELTELIX.Pdf.Internal;
using VELTELIX.WinForm;
using Xunit;

namespace VELTELIX.Tests
{
    public class PdfViewerTests
    {
        /// <summary>
        /// The file gets a unique name in the temp folder and is left in place after the test.
        /// </summary>
        internal static string MakePdf(string html)
        {
            string file = Path.Combine(Path.GetTempPath(), Guid.NewGuid() + ".pdf");
            HtmlToPdf.ConvertHtml(html, file);
            return file;
        }

        /// <summary>A viewer whose content follows a link, as the engine does on a click.</summary>
        private class LinkViewer : PdfViewer
        {
            public void FollowLink(string url) { ffgf(url); }
        }

        [Fact]
        public void LoadFindSaveClear()
        {
            string file = MakePdf("<p>Repair order 1001</p><p>repair order 1002</p>");
            using (var viewer = new PdfViewer())
            {
                Assert.True(viewer.IsEmpty);
                Assert.Equal("No PDF file loaded.", viewer.EmptyHtml);
                var load = viewer.Load(file);
                load.WaitOne();
                Assert.Null(load.Exception);
                Assert.False(viewer.IsEmpty);
                // Without the flag, both lines match even though their case differs. Passing true
                // leaves a single match, so the flag makes case count.
                Assert.Equal(2, viewer.StartFindSession("Repair order").MatchCount);
                Assert.Equal(1, viewer.StartFindSession("Repair order", true).MatchCount);

                string saved = file + ".saved.pdf";
                viewer.Save(false, saved);
                // Saving with false writes the loaded file back byte for byte.
                Assert.Equal(File.ReadAllBytes(file), File.ReadAllBytes(saved));

                viewer.Clear().WaitOne();
                Assert.True(viewer.IsEmpty);
                // A find session on a cleared viewer reports zero matches rather than failing.
                Assert.Equal(0, viewer.StartFindSession("Repair").MatchCount);
            }
        }

        [Fact]
        public void LoadBytesAndFailures()
        {
            using (var viewer = new PdfViewer())
            {
                viewer.Load(File.ReadAllBytes(MakePdf("bytes"))).WaitOne();
                Assert.Equal(1, viewer.StartFindSession("bytes").MatchCount);

                var missing = viewer.Load("/no/such/file.pdf");
                // A missing file reports an IOException or a subclass of it on the returned object
                // instead of throwing.
                Assert.IsAssignableFrom<IOException>(missing.Exception);
                var notPdf = viewer.Load(new byte[] { 1, 2, 3 });
                Assert.IsType<InvalidDataException>(notPdf.Exception);
                // Neither failed load removes the document that was loaded earlier.
                Assert.False(viewer.IsEmpty);
            }
        }

        [Fact]
        public void PrintSendsThePagesToThePrinter()
        {
            string output = Path.Combine(Path.GetTempPath(), Guid.NewGuid() + ".ps");
            using (var viewer = new PdfViewer())
            {
                // Printing with nothing loaded reports an exception.
                Assert.NotNull(viewer.Print().Exception);
                viewer.Load(MakePdf("<p>Printed line</p>")).WaitOne();
                var settings = new PrinterSettings { PrintToFile = true, PrintFileName = output };
                var print = viewer.Print(settings);
                print.WaitOne();
                Assert.Null(print.Exception);
            }
            // The check runs after the viewer is disposed, so the output file must exist by then.
            Assert.True(File.Exists(output));
        }

        [Fact]
        public void LaunchUrlGoesToTheHandlerOrTheDesktopForWebAddressesOnly()
        {
            using (var viewer = new LinkViewer())
            {
                string log = Environment.GetEnvironmentVariable("DESKTOP_OPEN_LOG");
                Assert.False(string.IsNullOrEmpty(log), "test.sh sets DESKTOP_OPEN_LOG and puts stubs/bin on PATH");
                // The log is deleted first, so its absence afterwards shows that the relative and
                // file: links launched nothing.
                File.Delete(log);
                viewer.FollowLink("relative/doc.pdf");
                viewer.FollowLink("file:///etc/passwd");
                Assert.False(File.Exists(log));
                // The web address reaches Process.Start: the desktop launcher records it, or this
                // machine's Mono, which can't hand a URL to xdg-open, says it found no program.
                Exception launch = Record.Exception(() => viewer.FollowLink("https://example.com/help"));
                Assert.True(launch is System.ComponentModel.Win32Exception || File.ReadAllText(log).Contains("https://example.com/help"));

                var launched = new List<string>();
                LaunchUrlHandler handler = (sender, e) => launched.Add(e.Url);
                viewer.LaunchUrl += handler;
                // With a handler attached, the mailto link reaches the handler.
                viewer.FollowLink("mailto:shop@example.com");
                viewer.LaunchUrl -= handler;
                // Once the handler is removed, this link is not recorded, so the list holds only
                // the mailto address.
                viewer.FollowLink("relative");
                Assert.Equal(new[] { "mailto:shop@example.com" }, launched);
            }
        }
    }
}
