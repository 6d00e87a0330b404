using System.CodeDom.Compiler;

namespace JalteTia.IndexServer
{
  /// <summary>
  ///  Fulltext config flags
	/// </summary>
	/// <remarks>
  ///   The values are used in the index RECO_SPLIT as flag values to switch fulltext parsing
  ///   on and off. For more information, please refer to the Administration Guide.
	/// </remarks>
  [GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeFulltextConfigC : IxDataStream.Serialize
	{
		/// <inheritdoc />
		override public object createObject()
		{
			return new FulltextConfigC();
		}

		/// <inheritdoc />
		override public object createArray(int size)
		{
			return new FulltextConfigC[size];
		}

		/// <inheritdoc />
		override public void read(IxDataStream.Input strm, object obj)
		{
			FulltextConfigC typedObj = (FulltextConfigC)obj;
		}

		/// <inheritdoc />
		override public void write(IxDataStream.Output strm, object obj)
		{
			FulltextConfigC typedObj = (FulltextConfigC)obj;
		}
	}
}
