// Stand-in for the WinForms hosting of the engine behind VELTELIX (WebViewHost, WebControl) and for
// the PDF viewer's core (VELTELIX.Internal.hlnd). No renderer is rebuilt: a host shows the text of
// its page or PDF in a read-only text pane.
using System;
using System.Collections.Generic;
using System.Drawing.Printing;
using System.IO;
using System.Windows.Forms;
using VELTELIX.Base;
using VELTELIX.Pdf;
using VELTELIX.Pdf.Internal;
using VELTELIX.WebBrowser;
using VELTELIX.WebBrowser.DOM;
using VELTELIX.WinForm.Internal;

namespace VELTELIX.WinForm
{
    [Flags]
    public enum WebViewHostLightEmbeddingFlag { None = 0, UsePdfViewer = 1 }

    /// <summary>A control that shows what the engine renders, here as text.</summary>
    public class WebViewHost : Control
    {
        private readonly TextPane pane = new TextPane();

        protected WebViewHost(WebViewHostLightEmbeddingFlag flags)
        {
            Controls.Add(pane);
        }

        /// <summary>The pane fills the host from its first layout on (Mono keeps a docked text box
        /// at one line's height until the host is resized again).</summary>
        protected override void OnLayout(LayoutEventArgs levent)
        {
            base.OnLayout(levent);
            pane.Bounds = ClientRectangle;
        }

        internal void ShowText(string text)
        {
            if (pane.InvokeRequired) pane.Invoke((Action)(() => pane.Text = text));
            else pane.Text = text;
        }

        /// <summary>Opens a URL outside the control (a link followed in the content).</summary>
        protected virtual void ffgf(string url) { }

        /// <summary>Whether the host embeds a viewer of its own.</summary>
        protected virtual bool ffge() { return false; }
    }

    /// <summary>Hosts a WebView and shows the text of its page.</summary>
    public class WebControl : WebViewHost
    {
        private WebView webView;

        public WebControl() : base(WebViewHostLightEmbeddingFlag.None) { }

        public WebView WebView
        {
            get { return webView; }
            set
            {
                if (webView != null)
                {
                    webView.PageChanged -= OnPageChanged;
                    webView.Host = null;
                }
                webView = value;
                if (webView == null) return;
                webView.Host = this;
                webView.PageChanged += OnPageChanged;
                ShowText(webView.Text);
            }
        }

        private void OnPageChanged(object sender, EventArgs e) { ShowText(webView.Text); }
    }
}

namespace VELTELIX.WinForm.Internal
{
    /// <summary>The read-only text area a host draws its content in.</summary>
    public class TextPane : TextBox
    {
        public TextPane()
        {
            Multiline = true;
            ReadOnly = true;
            ScrollBars = ScrollBars.Both;
            WordWrap = false;
            Dock = DockStyle.Fill;
        }
    }
}

namespace VELTELIX.Internal
{
    /// <summary>The PDF viewer's core: keeps the PDF loaded, shows its text on the host, saves,
    /// prints and searches it.</summary>
    public class hlnd
    {
        private readonly VELTELIX.WinForm.WebViewHost host;
        private readonly HashSet<PdfViewerUIElement> hidden = new HashSet<PdfViewerUIElement>();
        private string emptyHtml;
        private byte[] pdf;
        private string text = string.Empty;

        public hlnd(VELTELIX.WinForm.WebViewHost host)
        {
            this.host = host;
            host.ShowText(HtmlText.From(mtbc));
        }

        public string mtbc
        {
            get { return emptyHtml ?? "No PDF file loaded."; }
            set
            {
                emptyHtml = value;
                if (pdf == null) host.ShowText(HtmlText.From(mtbc));
            }
        }

        public bool vkpg { get { return pdf == null; } }

        public WaitableTask ttma(string url)
        {
            return WaitableTask.Run(() => Show(Base.Url.Read(url)));
        }

        public WaitableTask ttma(byte[] data, string fileName)
        {
            return WaitableTask.Run(() => Show(data));
        }

        private object Show(byte[] data)
        {
            text = string.Join(Environment.NewLine, PdfText.Read(data));
            pdf = data;
            host.ShowText(text);
            return null;
        }

        public WaitableTask ttmb()
        {
            return WaitableTask.Run(() =>
            {
                pdf = null;
                text = string.Empty;
                host.ShowText(HtmlText.From(mtbc));
                return null;
            });
        }

        public WaitableTask ttmd(PrinterSettings printerSettings, PageSettings pageSettings)
        {
            if (pdf != null) return new PdfDocument(pdf).Print(printerSettings, pageSettings);
            return WaitableTask.Run(() => { throw new InvalidOperationException("No PDF file loaded."); });
        }

        /// <summary>Saves the PDF; without a file name the user is asked for one. The stand-in
        /// makes no changes, so both ways save the file as loaded.</summary>
        public void bpqf(bool withChanges, string fileName)
        {
            if (pdf == null) throw new InvalidOperationException("No PDF file loaded.");
            if (fileName == null)
                using (var dialog = new SaveFileDialog { Filter = "PDF files|*.pdf" })
                {
                    if (dialog.ShowDialog() != DialogResult.OK) return;
                    fileName = dialog.FileName;
                }
            File.WriteAllBytes(fileName, pdf);
        }

        public FindSession ttmh(string searchText, bool matchCase)
        {
            return new FindSession(text, searchText, matchCase);
        }

        public void ttmf(PdfViewerUIElement uiElement, bool show)
        {
            if (show) hidden.Remove(uiElement);
            else hidden.Add(uiElement);
        }
    }
}
