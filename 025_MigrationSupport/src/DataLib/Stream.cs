/*
 * Exposes the members of a text stream object whose only stored content is the _data string,
 * reached through data and WriteText. The other methods and the Position property pass their own
 * name and arguments to Utils.NotImplemented and then return fixed values such as 0, null or an
 * empty string. Type, LineSeparator, Charset, Size and EOS are plain properties with no tie to
 * _data.
 */
using System.IO;

namespace MigrationSupport.DataLib
{
    public class Stream
    {
        private string _data;

        public string data
        {
            get { return _data; }
            set { _data = value; }
        }
        public int Position
        {
            get
            {
                Utils.NotImplemented("TODO: Implement DataLib.Stream Position Getter");
                // A fixed 0 is returned; Position does not track any offset into _data.
                return 0;
            }
            set { Utils.NotImplemented("TODO: Implement DataLib.Stream Position Setter", "value", value); }
        }

        public void Close()
        {
            Utils.NotImplemented("TODO: Implement DataLib.Stream.Close");
        }

        public void LoadFromFile(string FileName)
        {
            Utils.NotImplemented("TODO: Implement DataLib.Stream.LoadFromFile", "FileName", FileName);
        }

        public void LoadFromStream(System.IO.Stream stream)
        {
            Utils.NotImplemented("TODO: Implement DataLib.Stream.LoadFromStream");
        }

        public void Open(object Source, ConnectModeEnum Mode, StreamOpenOptionsEnum Options, string UserName, string Password)
        {
            // The password is passed as asterisks, or as null when none was given, so its value is
            // never handed on.
            Utils.NotImplemented("TODO: Implement DataLib.Stream.Open", "Source", Source, "Mode", Mode, "Options", Options, "UserName", UserName, "Password", Password == null ? null : "********");
        }

        public void WriteText(string Data, StreamWriteEnum Options)
        {
            // Storing first means the text is kept whatever the following call does, and data
            // returns what was written.
            _data = Data;
            Utils.NotImplemented("TODO: Implement DataLib.Stream.WriteText", "data", Data, "options", Options);
        }

        public object Read(int NumBytes)
        {
            Utils.NotImplemented("TODO: Implement DataLib.Stream.Read", "NumBytes", NumBytes);
            return null;
        }

        public void Write(object buffer)
        {
            Utils.NotImplemented("TODO: Implement DataLib.Stream.Write", "buffer", buffer);
        }
        /// <summary>
        /// These are auto-properties: setting Size or EOS changes no stored text, and nothing here
        /// reads them.
        /// </summary>
        public StreamTypeEnum Type { get; set; }
        public LineSeparatorEnum LineSeparator { get; set; }
        public string Charset { get; set; }
        public int Size { get; set; }
        public bool EOS { get; set; }

        public void CopyTo(Stream DestStream, int CharNumber)
        {
            Utils.NotImplemented("TODO: Implement DataLib.Stream.CopyTo", "DestStream", DestStream, "CharNumber", CharNumber);
        }

        public void SaveToFile(string FileName, SaveOptionsEnum Options)
        {
            Utils.NotImplemented("TODO: Implement DataLib.Stream.SaveToFile", "FileName", FileName, "Options", Options);
        }

        public string ReadText(int NumChars)
        {
            Utils.NotImplemented("TODO: Implement DataLib.Stream.ReadText", "NumChars", NumChars);
            return string.Empty;
        }
    }
}
