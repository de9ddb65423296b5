// Stand-in for the Windows Scripting Runtime's FileSystemObject, which the program makes with
// CreateObject("Scripting.FileSystemObject") to write the new user's vCard: there is no COM here,
// and Mono's CreateObject finds a class by its ProgId. Only the members the program calls.
using System.IO;
using System.Runtime.InteropServices;
using System.Text;

namespace Scripting
{
    [ProgId("Scripting.FileSystemObject")]
    public class FileSystemObject
    {
        /// <summary>A new text file at path (replacing one there when overwrite is true), open for writing.</summary>
        public TextStream CreateTextFile(string path, bool overwrite = true)
        {
            return new TextStream(new StreamWriter(new FileStream(path, overwrite ? FileMode.Create : FileMode.CreateNew), Encoding.ASCII));
        }
    }

    public class TextStream
    {
        private readonly StreamWriter writer;

        internal TextStream(StreamWriter writer) { this.writer = writer; }

        /// <summary>Writes the text and a CR LF line end, as the scripting runtime does.</summary>
        public void WriteLine(string text = "") { writer.Write(text + "\r\n"); }

        public void Close() { writer.Dispose(); }
    }
}
