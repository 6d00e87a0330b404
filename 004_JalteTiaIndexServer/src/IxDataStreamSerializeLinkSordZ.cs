using System.CodeDom.Compiler;

namespace JalteTia.IndexServer
{
  /// <summary>
  ///  Datatype of BSET of a single LINK
	/// </summary>
	/// <remarks>
  ///   Datatype of BSET of a single LINK
	/// </remarks>
  [GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeLinkSordZ : IxDataStreamSerializeValueClass
	{
		/// <inheritdoc />
		override public object createObject()
		{
			return new LinkSordZ();
		}

		/// <inheritdoc />
		override public object createArray(int size)
		{
			return new LinkSordZ[size];
		}

		/// <inheritdoc />
		override public void read(IxDataStream.Input strm, object obj)
		{
			base.read(strm, obj);
			LinkSordZ typedObj = (LinkSordZ)obj;
			typedObj.bset = strm.readLong();
		}

		/// <inheritdoc />
		override public void write(IxDataStream.Output strm, object obj)
		{
			base.write(strm, obj);
			LinkSordZ typedObj = (LinkSordZ)obj;
			strm.writeLong(typedObj.bset);
		}
	}
}
