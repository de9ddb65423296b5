using VELTELIX.Internal;
using VELTELIX.Pdf;
using System.IO;
using System.Threading.Tasks;

namespace VELTELIX.Extensions
{
    /// <summary>
    /// Asynchonous extension methods for <see cref="IHtmlToPdfExtension"/>.
    /// This class is available only if you're targetting .NET 4.5 or higher.
    /// </summary>
    public static class HtmlToPdfExtension
    {
        /// <summary>
        /// Equivalent to <see cref="IHtmlToPdfExtension.ConvertUrl(string, PdfDocument)"/>, but returns <see cref="Task{HtmlToPdfResult}"/>.
        /// </summary>
        public static Task<HtmlToPdfResult> ConvertUrlAsync(this IHtmlToPdfExtension htmlToPdf, string url, PdfDocument doc)
        {
            // Each overload without options takes the defaults from the global HtmlToPdf.Options
            // here, on the calling thread, before the work is queued. A change to the global
            // options made after this call therefore does not reach this conversion.
            HtmlToPdfOptions options = HtmlToPdfOptions.GetDefault(HtmlToPdf.Options);
            return ConvertUrlAsync(htmlToPdf, url, doc, options);
        }

        /// <summary>
        /// Equivalent to <see cref="IHtmlToPdfExtension.ConvertUrl(string, PdfDocument, HtmlToPdfOptions)"/>, but returns <see cref="Task{HtmlToPdfResult}"/>.
        /// </summary>
        public static Task<HtmlToPdfResult> ConvertUrlAsync(this IHtmlToPdfExtension htmlToPdf, string url, PdfDocument doc, HtmlToPdfOptions options)
        {
            // The htmlToPdf argument serves only to hang the extension method on; the conversion
            // always goes through the static HtmlToPdf class, so the instance plays no part.
            return TaskBridge.RunOnThreadPool(() => HtmlToPdf.ConvertUrl(url, doc, options));
        }

        /// <summary>
        /// Equivalent to <see cref="IHtmlToPdfExtension.ConvertUrl(string, PdfPage)"/>, but returns <see cref="Task{HtmlToPdfResult}"/>.
        /// </summary>
        public static Task<HtmlToPdfResult> ConvertUrlAsync(this IHtmlToPdfExtension htmlToPdf, string url, PdfPage page)
        {
            // The defaults are read now, on the caller's thread, so a later change to the global
            // options does not affect this queued conversion.
            HtmlToPdfOptions options = HtmlToPdfOptions.GetDefault(HtmlToPdf.Options);
            return ConvertUrlAsync(htmlToPdf, url, page, options);
        }

        /// <summary>
        /// Equivalent to <see cref="IHtmlToPdfExtension.ConvertUrl(string, PdfPage, HtmlToPdfOptions)"/>, but returns <see cref="Task{HtmlToPdfResult}"/>.
        /// </summary>
        public static Task<HtmlToPdfResult> ConvertUrlAsync(this IHtmlToPdfExtension htmlToPdf, string url, PdfPage page, HtmlToPdfOptions options)
        {
            // The page is written from a pool thread, so the caller must not use the same page
            // until the task completes.
            return TaskBridge.RunOnThreadPool(() => HtmlToPdf.ConvertUrl(url, page, options));
        }

        /// <summary>
        /// Equivalent to <see cref="IHtmlToPdfExtension.ConvertUrl(string, string)"/>, but returns <see cref="Task{HtmlToPdfResult}"/>.
        /// </summary>
        public static Task<HtmlToPdfResult> ConvertUrlAsync(this IHtmlToPdfExtension htmlToPdf, string url, string pdfFileName)
        {
            // The defaults are read before queuing, so a later change to the global options does
            // not reach this conversion.
            HtmlToPdfOptions options = HtmlToPdfOptions.GetDefault(HtmlToPdf.Options);
            return ConvertUrlAsync(htmlToPdf, url, pdfFileName, options);
        }

        /// <summary>
        /// Equivalent to <see cref="IHtmlToPdfExtension.ConvertUrl(string, string, HtmlToPdfOptions)"/>, but returns <see cref="Task{HtmlToPdfResult}"/>.
        /// </summary>
        public static Task<HtmlToPdfResult> ConvertUrlAsync(this IHtmlToPdfExtension htmlToPdf, string url, string pdfFileName, HtmlToPdfOptions options)
        {
            // The PDF file is written from a pool thread. It is only complete once the returned
            // task has finished.
            return TaskBridge.RunOnThreadPool(() => HtmlToPdf.ConvertUrl(url, pdfFileName, options));
        }

        /// <summary>
        /// Equivalent to <see cref="IHtmlToPdfExtension.ConvertUrl(string, Stream)"/>, but returns <see cref="Task{HtmlToPdfResult}"/>.
        /// </summary>
        public static Task<HtmlToPdfResult> ConvertUrlAsync(this IHtmlToPdfExtension htmlToPdf, string url, Stream stream)
        {
            // The defaults are read now, on the caller's thread, before the conversion is queued.
            HtmlToPdfOptions options = HtmlToPdfOptions.GetDefault(HtmlToPdf.Options);
            return ConvertUrlAsync(htmlToPdf, url, stream, options);
        }

        /// <summary>
        /// Equivalent to <see cref="IHtmlToPdfExtension.ConvertUrl(string, Stream, HtmlToPdfOptions)"/>, but returns <see cref="Task{HtmlToPdfResult}"/>.
        /// </summary>
        public static Task<HtmlToPdfResult> ConvertUrlAsync(this IHtmlToPdfExtension htmlToPdf, string url, Stream stream, HtmlToPdfOptions options)
        {
            // The stream is written from a pool thread. The caller must keep it open and leave it
            // untouched until the task completes.
            return TaskBridge.RunOnThreadPool(() => HtmlToPdf.ConvertUrl(url, stream, options));
        }

        /// <summary>
        /// Equivalent to <see cref="IHtmlToPdfExtension.ConvertHtml(string, PdfDocument)"/>, but returns <see cref="Task{HtmlToPdfResult}"/>.
        /// </summary>
        public static Task<HtmlToPdfResult> ConvertHtmlAsync(this IHtmlToPdfExtension htmlToPdf, string html, PdfDocument doc)
        {
            // The defaults are read on the calling thread, not when the pool thread starts the
            // conversion.
            HtmlToPdfOptions options = HtmlToPdfOptions.GetDefault(HtmlToPdf.Options);
            return ConvertHtmlAsync(htmlToPdf, html, doc, options);
        }

        /// <summary>
        /// Equivalent to <see cref="IHtmlToPdfExtension.ConvertHtml(string, PdfDocument, HtmlToPdfOptions)"/>, but returns <see cref="Task{HtmlToPdfResult}"/>.
        /// </summary>
        public static Task<HtmlToPdfResult> ConvertHtmlAsync(this IHtmlToPdfExtension htmlToPdf, string html, PdfDocument doc, HtmlToPdfOptions options)
        {
            // Errors raised by the conversion come back as a faulted task rather than being thrown
            // by this call.
            return TaskBridge.RunOnThreadPool(() => HtmlToPdf.ConvertHtml(html, doc, options));
        }

        /// <summary>
        /// Equivalent to <see cref="IHtmlToPdfExtension.ConvertHtml(string, PdfPage)"/>, but returns <see cref="Task{HtmlToPdfResult}"/>.
        /// </summary>
        public static Task<HtmlToPdfResult> ConvertHtmlAsync(this IHtmlToPdfExtension htmlToPdf, string html, PdfPage page)
        {
            // The defaults are read now, so a later change to the global options does not affect
            // this conversion.
            HtmlToPdfOptions options = HtmlToPdfOptions.GetDefault(HtmlToPdf.Options);
            return ConvertHtmlAsync(htmlToPdf, html, page, options);
        }

        /// <summary>
        /// Equivalent to <see cref="IHtmlToPdfExtension.ConvertHtml(string, PdfPage, HtmlToPdfOptions)"/>, but returns <see cref="Task{HtmlToPdfResult}"/>.
        /// </summary>
        public static Task<HtmlToPdfResult> ConvertHtmlAsync(this IHtmlToPdfExtension htmlToPdf, string html, PdfPage page, HtmlToPdfOptions options)
        {
            // The page is written from a pool thread, so the caller must not touch it until the
            // task finishes.
            return TaskBridge.RunOnThreadPool(() => HtmlToPdf.ConvertHtml(html, page, options));
        }

        /// <summary>
        /// Equivalent to <see cref="IHtmlToPdfExtension.ConvertHtml(string, string)"/>, but returns <see cref="Task{HtmlToPdfResult}"/>.
        /// </summary>
        public static Task<HtmlToPdfResult> ConvertHtmlAsync(this IHtmlToPdfExtension htmlToPdf, string html, string pdfFileName)
        {
            // The defaults are read before queuing, not when the pool thread starts the
            // conversion.
            HtmlToPdfOptions options = HtmlToPdfOptions.GetDefault(HtmlToPdf.Options);
            return ConvertHtmlAsync(htmlToPdf, html, pdfFileName, options);
        }

        /// <summary>
        /// Equivalent to <see cref="IHtmlToPdfExtension.ConvertHtml(string, string, HtmlToPdfOptions)"/>, but returns <see cref="Task{HtmlToPdfResult}"/>.
        /// </summary>
        public static Task<HtmlToPdfResult> ConvertHtmlAsync(this IHtmlToPdfExtension htmlToPdf, string html, string pdfFileName, HtmlToPdfOptions options)
        {
            // The output file is written from a pool thread and is only complete once the task has
            // finished.
            return TaskBridge.RunOnThreadPool(() => HtmlToPdf.ConvertHtml(html, pdfFileName, options));
        }

        /// <summary>
        /// Equivalent to <see cref="IHtmlToPdfExtension.ConvertHtml(string, Stream)"/>, but returns <see cref="Task{HtmlToPdfResult}"/>.
        /// </summary>
        public static Task<HtmlToPdfResult> ConvertHtmlAsync(this IHtmlToPdfExtension htmlToPdf, string html, Stream stream)
        {
            // The defaults are read on the calling thread before the conversion is queued.
            HtmlToPdfOptions options = HtmlToPdfOptions.GetDefault(HtmlToPdf.Options);
            return ConvertHtmlAsync(htmlToPdf, html, stream, options);
        }

        /// <summary>
        /// Equivalent to <see cref="IHtmlToPdfExtension.ConvertHtml(string, Stream, HtmlToPdfOptions)"/>, but returns <see cref="Task{HtmlToPdfResult}"/>.
        /// </summary>
        public static Task<HtmlToPdfResult> ConvertHtmlAsync(this IHtmlToPdfExtension htmlToPdf, string html, Stream stream, HtmlToPdfOptions options)
        {
            // The stream must stay open and untouched by the caller until the task completes.
            return TaskBridge.RunOnThreadPool(() => HtmlToPdf.ConvertHtml(html, stream, options));
        }
    }
}
