namespace JalteTia.IndexServer
{
	using System.CodeDom.Compiler;

	[GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeLoginResult : IxDataStreamSerializeValueClass
	{
		public override object createObject()
		{
			return new LoginResult();
		}
		public override object createArray(int size)
		{
			return new LoginResult[size];
		}
		public override void read(IxDataStream.Input strm, object obj)
		{
			base.read(strm, obj);
			LoginResult obj_ = (LoginResult) obj;
			obj_.clientInfo = (ClientInfo) strm.readObject();
			obj_.ticketLifetime = strm.readInt();
			obj_.user = (UserInfo) strm.readObject();
		}
		public override void write(IxDataStream.Output strm, object obj)
		{
			base.write(strm, obj);
			LoginResult obj_ = (LoginResult) obj;
			strm.writeObject((object) obj_.clientInfo);
			strm.writeInt(obj_.ticketLifetime);
			strm.writeObject((object) obj_.user);
		}
	}
}
