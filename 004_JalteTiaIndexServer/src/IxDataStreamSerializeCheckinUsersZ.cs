namespace JalteTia.IndexServer
{
	using System.CodeDom.Compiler;

	[GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeCheckinUsersZ : IxDataStreamSerializeValueClass
	{
		public override object createObject()
		{
			return new CheckinUsersZ();
		}
		public override object createArray(int size)
		{
			return new CheckinUsersZ[size];
		}
		public override void read(IxDataStream.Input strm, object obj)
		{
			base.read(strm, obj);
			CheckinUsersZ obj_ = (CheckinUsersZ) obj;
			obj_.bset = strm.readLong();
		}
		public override void write(IxDataStream.Output strm, object obj)
		{
			base.write(strm, obj);
			CheckinUsersZ obj_ = (CheckinUsersZ) obj;
			strm.writeLong(obj_.bset);
		}
	}
}
