using System.CodeDom.Compiler;
using System.ComponentModel;

namespace JalteTia.IndexServer
{
  /// <summary>
  ///  License information of an installation.
	/// </summary>
	/// <remarks>
  ///   License information of an installation.
	/// </remarks>
  [GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeLicense : IxDataStreamSerializeValueClass
	{
		/// <inheritdoc />
		override public object createObject()
		{
			return new License();
		}

		/// <inheritdoc />
		override public object createArray(int size)
		{
			return new License[size];
		}

		/// <inheritdoc />
		override public void read(IxDataStream.Input strm, object obj)
		{
			base.read(strm, obj);
			License typedObj = (License)obj;
			typedObj.backup = strm.readBoolean();
			typedObj.cold = strm.readBoolean();
			typedObj.demoVersion = strm.readBoolean();
			typedObj.dispatchFolder = strm.readBoolean();
			typedObj.domea = strm.readBoolean();
			typedObj.emailOnly = strm.readBoolean();
			typedObj.features = strm.readArrayInt();
			typedObj.fultext = strm.readBoolean();
			typedObj.httpServer = strm.readBoolean();
			typedObj.indexServer = strm.readBoolean();
			typedObj.limitedIg = strm.readBoolean();
			typedObj.limitedVersion = strm.readBoolean();
			typedObj.nbOfIgLicenses = strm.readInt();
			typedObj.nbOfServerLicenses = strm.readInt();
			typedObj.professional = strm.readBoolean();
			typedObj.replication = strm.readBoolean();
			typedObj.sapALink = strm.readBoolean();
			typedObj.serno = strm.readString();
			typedObj.signature = strm.readBoolean();
			typedObj.stack = strm.readBoolean();
			typedObj.tobid = strm.readBoolean();
			typedObj.xmlImport = strm.readBoolean();
		}

		/// <inheritdoc />
		override public void write(IxDataStream.Output strm, object obj)
		{
			base.write(strm, obj);
			License typedObj = (License)obj;
			strm.writeBoolean(typedObj.backup);
			strm.writeBoolean(typedObj.cold);
			strm.writeBoolean(typedObj.demoVersion);
			strm.writeBoolean(typedObj.dispatchFolder);
			strm.writeBoolean(typedObj.domea);
			strm.writeBoolean(typedObj.emailOnly);
			strm.writeArrayInt(typedObj.features);
			strm.writeBoolean(typedObj.fultext);
			strm.writeBoolean(typedObj.httpServer);
			strm.writeBoolean(typedObj.indexServer);
			strm.writeBoolean(typedObj.limitedIg);
			strm.writeBoolean(typedObj.limitedVersion);
			strm.writeInt(typedObj.nbOfIgLicenses);
			strm.writeInt(typedObj.nbOfServerLicenses);
			strm.writeBoolean(typedObj.professional);
			strm.writeBoolean(typedObj.replication);
			strm.writeBoolean(typedObj.sapALink);
			strm.writeString(typedObj.serno);
			strm.writeBoolean(typedObj.signature);
			strm.writeBoolean(typedObj.stack);
			strm.writeBoolean(typedObj.tobid);
			strm.writeBoolean(typedObj.xmlImport);
		}
	}
}
