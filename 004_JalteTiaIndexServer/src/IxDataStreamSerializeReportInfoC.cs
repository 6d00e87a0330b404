using System.CodeDom.Compiler;

namespace JalteTia.IndexServer
{
  /// <summary>
  ///  Metadata of a report definition
	/// </summary>
	/// <remarks>
  ///   Metadata of a report definition
	/// </remarks>
  [GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeReportInfoC : IxDataStreamSerializeReportC
	{
		/// <inheritdoc />
		override public object createObject()
		{
			return new ReportInfoC();
		}

		/// <inheritdoc />
		override public object createArray(int size)
		{
			return new ReportInfoC[size];
		}

		/// <inheritdoc />
		override public void read(IxDataStream.Input strm, object obj)
		{
			base.read(strm, obj);
			ReportInfoC typedObj = (ReportInfoC)obj;
		}

		/// <inheritdoc />
		override public void write(IxDataStream.Output strm, object obj)
		{
			base.write(strm, obj);
			ReportInfoC typedObj = (ReportInfoC)obj;
		}
	}
}
