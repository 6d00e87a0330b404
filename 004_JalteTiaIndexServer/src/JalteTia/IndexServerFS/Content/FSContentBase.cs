namespace JalteTia.IndexServerFS.Content
{
	using JalteTia.IndexServerFW;
	
	public class FSContentBase
	{
		// the content interface of the FSContent
		protected FSContentInterface ifc;


		///	construct with content interface
		///	- remember the content interface
		///	@param ifc
		///	
		public FSContentBase(FSContentInterface ifc)
		{
			// remember the content interface
			this.ifc = ifc;
		}


		///	wrapper method, easy access to FWConnection
		///	@return FWConnection
		///	
		public FWConnection Conn
		{
			get
			{
				// ifc is not checked in the constructor, so a null ifc fails here on first access.
				return ifc.Conn;
			}
		}

		///	wrapper methods, easy access to ClassFactory
		///	@return FSContentClassFactory  
		///	
		public FSContentClassFactory ClassFactory
		{
			get
			{
				// A non-null factory of another type throws InvalidCastException here.
				return (FSContentClassFactory)(object)(ifc.ClassFactory);
			}
		}
	}
}
