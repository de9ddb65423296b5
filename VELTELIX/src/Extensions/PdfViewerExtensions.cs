using VELTELIX.Base;
using VELTELIX.Pdf;
using System.Drawing.Printing;
using System.Threading.Tasks;

namespace VELTELIX.Extensions
{
    /// <summary>
    /// Wraps the viewer's WaitableTask-returning operations as standard Tasks. None of these accept
    /// a cancellation token.
    /// </summary>
    public static class PdfViewerExtensions
    {
        /// <summary>
        /// Loads a PDF file from the URL specified. This is an equivalent to <see cref="PdfViewer.Load(string)"/> but
        /// the result is returned asynchronously.
        /// </summary>
        /// <param name="viewer">The viewer to use.</param>
        /// <param name="url">A URL or a file path referring to a PDF file to load.</param>
        public static Task LoadAsync(this IPdfViewer viewer, string url)
        {
            // The task completes when the viewer's load operation reports done, not when this call
            // returns.
            return Internal.TaskBridge.StartWaitableTask(() => viewer.Load(url));
        }

        /// <summary>
        /// Loads a PDF file from its binary content. This is an equivalent to <see cref="PdfViewer.Load(byte[], string)"/> but
        /// the result is returned asynchronously.
        /// </summary>
        /// <param name="viewer">The viewer to use.</param>
        /// <param name="pdfData">The raw data of the PDF file.</param>
        /// <param name="fileName">File path or URL for specifying content directory and default file name for saving.
        /// Specify none to use the default path (Application Executable Dir/Pdfium).
        /// Always remember to specify a URL if loading from a web URL (such as http://sample.com/foo.pdf), otherwise relative resource links won't work.
        /// </param>
        public static Task LoadAsync(this IPdfViewer viewer, byte[] pdfData, string fileName = null)
        {
            // A null fileName is passed straight to the viewer, which then uses its default path.
            return Internal.TaskBridge.StartWaitableTask(() => viewer.Load(pdfData, fileName));
        }

        /// <summary>
        /// Unloads the file currently loaded.
        /// This is an equivalent to <see cref="PdfViewer.Clear()"/> but
        /// the result is returned asynchronously.
        /// </summary>
        /// <param name="viewer">The viewer to use.</param>
        public static Task ClearAsync(this IPdfViewer viewer)
        {
            // The task completes when the viewer finishes unloading the document.
            return Internal.TaskBridge.StartWaitableTask(() => viewer.Clear());
        }

        /// <summary>
        /// Prints the current PDF document.
        /// This is an equivalent to <see cref="PdfViewer.Print(PrinterSettings, PageSettings)"/> but
        /// the result is returned asynchronously.
        /// </summary>
        /// <param name="viewer">The viewer to use.</param>
        /// <param name="printerSettings">Printer settings. Specify null to use the defaults.</param>
        /// <param name="pageSettings">Page settings. Specify null to use the defaults.</param>
        public static Task<WebBrowser.PrintResult> PrintAsync(this IPdfViewer viewer, 
                PrinterSettings printerSettings = null, PageSettings pageSettings = null)
        {
            // The print result is cast to WebBrowser.PrintResult when the viewer's print task
            // finishes.
            System.Func<WaitableTask> taskCreator = () => viewer.Print(printerSettings, pageSettings);
            return Internal.TaskBridge.StartWaitableTask<WebBrowser.PrintResult>(taskCreator);
        }
    }
}
