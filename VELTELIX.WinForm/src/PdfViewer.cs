namespace VELTELIX.WinForm {
    using System;
    using System.Collections.Generic;
    using System.Drawing;
    using System.Windows.Forms;
    using VELTELIX.Base;
    using VELTELIX.WebBrowser;
    using VELTELIX.WebBrowser.DOM;
    using VELTELIX.WebBrowser.Runtime;
    using VELTELIX.Base.Collections;
    using System.ComponentModel;
    using System.Security;
    using System.Security.Permissions;
    using VELTELIX.WinForm.Internal;
    using VELTELIX.Internal;
    using System.Drawing.Design;

    using VELTELIX.Pdf;
    using VELTELIX.Pdf.Runtime;
    using LogLevel = VELTELIX.Base.LogLevel;
    using VELTELIX.Pdf.Internal;

#region PdfViewer

    /// <summary>
    /// A Winform control that can display PDF file.
    /// </summary>
    [System.ComponentModel.Description("A control to display PDF file.")]
    [System.Drawing.ToolboxBitmap( typeof( PdfViewer ), "PdfViewer.bmp" )]
    public class PdfViewer : WebViewHost, IPdfViewer {
        /// <summary>
        /// Creates a new instance of PDFViewer/PdfViewer.
        /// </summary>
        public PdfViewer() : base( WebViewHostLightEmbeddingFlag.UsePdfViewer ) { viewerCore = new VELTELIX.Internal.hlnd( this ); }
        
        /// <summary>
        /// Gets or sets the HTML to be displayed when the PdfViewer is empty.
        /// </summary>
        [System.ComponentModel.Description( "Gets or sets the HTML to be displayed when the PdfViewer is empty." )]
        [System.ComponentModel.DefaultValue( "No PDF file loaded." )]
        [System.ComponentModel.Editor( "System.ComponentModel.Design.MultilineStringEditor, System.Design", typeof( System.Drawing.Design.UITypeEditor ) )]
        public string EmptyHtml {
            // Falls back to the DefaultValue text when the HTML is not set; the designer omits
            // serializing the property when it equals that value.
            get { return viewerCore.mtbc; }
            set { viewerCore.mtbc = value; }
        }

        /// <summary>
        /// Gets a value indicating whether the PdfViewer is empty.
        /// </summary>
        [System.ComponentModel.Description( "Gets a value indicating whether the PdfViewer is empty." )]
        [System.ComponentModel.Browsable( false )]
        [System.ComponentModel.DefaultValue( false )]
        public bool IsEmpty { get { return viewerCore.vkpg; } }

        /// <summary>
        /// Occurs when the PdfViewer needs to launch an external Url.
        /// </summary>
        [System.ComponentModel.Description( "Occurs when the PdfViewer needs to launch an external Url." )]
        public event LaunchUrlHandler LaunchUrl {
            [System.Diagnostics.DebuggerNonUserCode]
            add {
                // Lock-free add: combine into a new delegate and publish it only if the field
                // still holds the one read; if another thread changed it meanwhile, the loop
                // retries with the newer value so no subscription is lost.
                LaunchUrlHandler old, now = this.launchUrlHandler;
                do {
                    old = now;
                    LaunchUrlHandler next = (LaunchUrlHandler)System.Delegate.Combine( old, value );
                    // CompareExchange returns the value that was in the field; equal to old means
                    // the swap took effect.
                    now = System.Threading.Interlocked.CompareExchange<LaunchUrlHandler>( ref this.launchUrlHandler, next, old );
                }
#pragma warning disable 1718
                while( (object)now != (object)old );
#pragma warning restore 1718
            }
            [System.Diagnostics.DebuggerNonUserCode]
            remove {
                // Same retry loop as add. Removing a handler that was never added leaves the chain
                // unchanged, and removing the last one sets the field to null.
                LaunchUrlHandler old, now = this.launchUrlHandler;
                do {
                    old = now;
                    LaunchUrlHandler next = (LaunchUrlHandler)System.Delegate.Remove( old, value );
                    now = System.Threading.Interlocked.CompareExchange<LaunchUrlHandler>( ref this.launchUrlHandler, next, old );
                }
#pragma warning disable 1718
                while( (object)now != (object)old );
#pragma warning restore 1718
            }
        }
        /// <summary>
        /// Holds the combined LaunchUrl subscribers; null when none are attached, which selects the
        /// default launch path.
        /// </summary>
        private LaunchUrlHandler launchUrlHandler;
        /// <summary>
        /// Created once in the constructor and never reassigned, so every public member delegates
        /// to the same instance.
        /// </summary>
        private VELTELIX.Internal.hlnd viewerCore;

        /// <summary>
        /// Called when an external URL needs to be launched.
        /// </summary>
        /// <param name="url">The URL to be launched.</param>
        protected override void ffgf( string url ) {
            // A subscribed handler fully replaces the default launch, so the system never opens
            // the URL while any handler is attached.
            if ( launchUrlHandler != null ) launchUrlHandler( this, new LaunchUrlEventArgs( url ) );
            else {
                Uri uri;
                // Only absolute http, https and mailto addresses reach Process.Start; anything
                // else, including relative or unparsable strings, is dropped without error.
                if ( TryGetExternalUri( url, out uri ) ) System.Diagnostics.Process.Start( uri.AbsoluteUri );
            }
        }

        private static bool TryGetExternalUri( string url, out Uri uri ) {
            // Relative paths such as "doc.pdf" fail here because UriKind.Absolute is required.
            if ( !Uri.TryCreate( url, UriKind.Absolute, out uri ) ) return false;
            return uri.Scheme == Uri.UriSchemeHttp || uri.Scheme == Uri.UriSchemeHttps || uri.Scheme == Uri.UriSchemeMailto;
        }

        /// <summary>
        /// Loads a PDF file with the PDFViewer.
        /// </summary>
        /// <param name="url">The URL to the PDF file to load. May be an HTTP url or file system path.</param>
        /// <returns>A task that represents the pending operation.</returns>
        public WaitableTask Load( string url ) { return viewerCore.ttma( url ); }
        /// <summary>
        /// Loads a PDF with the PDFViewer.
        /// </summary>
        /// <param name="pdfData">Raw PDF file content.</param>
        /// <param name="fileName">The file name of this PDF.</param>
        /// <returns>A task that represents the pending operation.</returns>
        public WaitableTask Load( byte[] pdfData, string fileName = null ) { 
            // fileName may be null; it is passed through unchanged with the raw bytes.
            return viewerCore.ttma( pdfData, fileName ); 
        }

        /// <summary>
        /// Clears the PdfViewer content.
        /// </summary>
        /// <returns>A task that represents the pending operation.</returns>
        public WaitableTask Clear() { return viewerCore.ttmb(); }
        /// <summary>
        /// Brings up a print dialog so that the user can print the PDF.
        /// </summary>
        /// <param name="printerSettings">The printer settings to print the PDF.</param>
        /// <param name="pageSettings">The page settings to print the PDF.</param>
        /// <returns>A task that represents the pending operation.</returns>
        public WaitableTask Print( System.Drawing.Printing.PrinterSettings printerSettings = null, 
            System.Drawing.Printing.PageSettings pageSettings = null ) {
            // Either settings object may be null; both are handed on as given.
            return viewerCore.ttmd( printerSettings, pageSettings );
        }

        /// <summary>
        /// Saves the PDF to a file.
        /// </summary>
        /// <param name="withChanges">True to save with all the changes, false to save the original file currently opened in the viewer.</param>
        /// <param name="fileName">The file name to save.</param>
        public void Save( bool withChanges, string fileName = null ) { viewerCore.bpqf( withChanges, fileName ); }
        
        /// <summary>
        /// Starts a find session that searches the PDF for specific text.
        /// </summary>
        /// <param name="text">Text to search</param>
        /// <param name="matchCase">Whether to do a case-sensitive find.</param>
        /// <returns>The find session object.</returns>
        public FindSession StartFindSession( string text, bool matchCase = false ) {
            // Each call returns a new session for the given text; case-insensitive unless
            // matchCase is true.
            return viewerCore.ttmh( text, matchCase );
        }

        /// <summary>
        /// Always true for this control.
        /// </summary>
        protected override bool ffge() { return true; }

        /// <summary>
        /// Shows/hides a certain PDF viewer UI element.
        /// </summary>
        /// <param name="uiElement">The UI element to show/hide.</param>
        /// <param name="show">True to show, false to hide.</param>
        public void ShowUIElement( PdfViewerUIElement uiElement, bool show ) {
            // Affects only the element named; other UI elements keep their current visibility.
            viewerCore.ttmf( uiElement, show );
        }
    }

#endregion
}
