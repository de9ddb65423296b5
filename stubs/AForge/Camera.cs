// Stand-in for AForge.Video / AForge.Video.DirectShow (webcam capture): there is no camera here,
// so the device list holds one stand-in device whose frames are generated pictures (a gradient
// with the frame number and time), raised through NewFrame as a DirectShow device raises them.
using System;
using System.Drawing;
using System.Threading;
using System.Windows.Forms;

namespace AForge.Video
{
    public class NewFrameEventArgs : EventArgs
    {
        public NewFrameEventArgs(Bitmap frame) { Frame = frame; }

        public Bitmap Frame { get; private set; }
    }

    public delegate void NewFrameEventHandler(object sender, NewFrameEventArgs eventArgs);
}

namespace AForge.Video.DirectShow
{
    /// <summary>A capture device: Start raises NewFrame about ten times a second until Stop.</summary>
    public class VideoCaptureDevice
    {
        private System.Threading.Timer timer;
        private int frameNumber;

        /// <summary>
        /// The constructor takes the frame size directly. AForge's VideoCaptureDevice is built from
        /// the moniker alone and gets its size through VideoResolution.
        /// </summary>
        public VideoCaptureDevice(string moniker, Size frameSize)
        {
            Moniker = moniker;
            FrameSize = frameSize;
        }

        public string Moniker { get; private set; }

        public Size FrameSize { get; private set; }

        public event NewFrameEventHandler NewFrame;

        public bool IsRunning { get { return timer != null; } }

        public void Start()
        {
            if (timer == null) timer = new System.Threading.Timer(_ => RaiseFrame(), null, 0, 100);
        }

        public void Stop()
        {
            if (timer == null) return;
            timer.Dispose();
            timer = null;
        }

        private void RaiseFrame()
        {
            int number = Interlocked.Increment(ref frameNumber);
            using (var frame = new Bitmap(FrameSize.Width, FrameSize.Height))
            {
                using (Graphics g = Graphics.FromImage(frame))
                using (var fill = new System.Drawing.Drawing2D.LinearGradientBrush(new Rectangle(Point.Empty, FrameSize), Color.SteelBlue, Color.White, 45f))
                using (var font = new Font(FontFamily.GenericSansSerif, 14f))
                {
                    g.FillRectangle(fill, new Rectangle(Point.Empty, FrameSize));
                    g.DrawString(string.Format("{0} frame {1} {2:HH:mm:ss.f}", Moniker, number, DateTime.Now), font, Brushes.Black, 10, 10);
                }
                NewFrameEventHandler handler = NewFrame;
                if (handler != null) handler(this, new NewFrameEventArgs(frame));
            }
        }
    }

    /// <summary>The device dialog: lists the devices (here the one stand-in camera) and its frame sizes.</summary>
    public class VideoCaptureDeviceForm : Form
    {
        public const string StandInMoniker = "@device:stand-in:camera0";
        private static readonly Size[] sizes = { new Size(640, 480), new Size(320, 240) };
        private readonly ComboBox devices = new ComboBox { DropDownStyle = ComboBoxStyle.DropDownList, Dock = DockStyle.Top };
        private readonly ComboBox frameSizes = new ComboBox { DropDownStyle = ComboBoxStyle.DropDownList, Dock = DockStyle.Top };

        public VideoCaptureDeviceForm()
        {
            Text = "Open local video capture device";
            ClientSize = new Size(300, 110);
            devices.Items.Add("Stand-in camera");
            devices.SelectedIndex = 0;
            foreach (Size size in sizes) frameSizes.Items.Add(size.Width + " x " + size.Height);
            frameSizes.SelectedIndex = 0;
            var ok = new Button { Text = "OK", DialogResult = DialogResult.OK, Dock = DockStyle.Bottom };
            var cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel, Dock = DockStyle.Bottom };
            Controls.AddRange(new Control[] { frameSizes, devices, ok, cancel });
            AcceptButton = ok;
            CancelButton = cancel;
            FormClosing += (sender, e) =>
            {
                if (DialogResult == DialogResult.OK) VideoDevice = new VideoCaptureDevice(VideoDeviceMoniker, CaptureSize);
            };
        }

        public VideoCaptureDevice VideoDevice { get; private set; }

        /// <summary>The chosen device; setting an unknown moniker leaves the stand-in camera chosen.</summary>
        public string VideoDeviceMoniker
        {
            get { return StandInMoniker; }
            set { }
        }

        public Size CaptureSize
        {
            get { return sizes[frameSizes.SelectedIndex]; }
            set
            {
                int index = Array.IndexOf(sizes, value);
                if (index >= 0) frameSizes.SelectedIndex = index;
            }
        }
    }
}
