/*
 * Minimal text holder: WriteText and the data property store a string. Position always reads zero,
 * and Open, Close, LoadFromFile and the Position setter do nothing.
 */
namespace DalteMex.DataLib
{
	public class Stream
	{
		private string _data;

		public string data
		{
			get
			{
				return _data;
			}
			set
			{
				_data = value;
			}
		}

		public int Position
		{
			get
			{
				return 0;
			}
			set
			{

			}
		}

		public void Close()
		{

		}

		public void LoadFromFile(string FileName)
		{

		}

		public void Open(object Source, ConnectModeEnum Mode, StreamOpenOptionsEnum Options, string UserName, string Password)
		{

		}

		public void WriteText(string Data, StreamWriteEnum Options)
		{
			_data = Data;
		}
	}
}
