using System.CodeDom.Compiler;

namespace JalteTia.IndexServer
{
  /// <summary>
  ///  PhysDelDocs constants
	/// </summary>
	/// <remarks>
	/// </remarks>
  [GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializePhysDelDocsC : IxDataStream.Serialize
	{
		/// <inheritdoc />
		override public object createObject()
		{
			return new PhysDelDocsC();
		}

		/// <inheritdoc />
		override public object createArray(int size)
		{
			return new PhysDelDocsC[size];
		}

		/// <inheritdoc />
		override public void read(IxDataStream.Input strm, object obj)
		{
			PhysDelDocsC typedObj = (PhysDelDocsC)obj;
		}

		/// <inheritdoc />
		override public void write(IxDataStream.Output strm, object obj)
		{
			PhysDelDocsC typedObj = (PhysDelDocsC)obj;
		}
	}
}
