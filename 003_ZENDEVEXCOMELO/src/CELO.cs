using System;
using System.Runtime.InteropServices;
using System.Runtime.Remoting;
using System.Runtime.Remoting.Proxies;
using System.Runtime.Remoting.Messaging;
using System.Reflection;

namespace ZENDEVEX.COM.ELO
{
	/// <summary>
	/// Attribute identifying interface of COM events sink.
	/// </summary>
	[AttributeUsage( AttributeTargets.Interface, Inherited = false, AllowMultiple = false ) ]
	public sealed class ComEventsAttribute : Attribute
	{
		/// <summary>
		/// Get attribute from the specified interface.
		/// </summary>
		/// 
		/// <param name="interfaceType">Interface type to search attribute for.</param>
		/// 
		/// <returns>Returns ComEventsAttribute if found or <b>null</b> otherwise.</returns>
		/// 
		/// <exception cref="ArgumentNullException">Interface type can not be <b>null</b>.</exception>
		///
		public static ComEventsAttribute GetAttribute( Type interfaceType )
		{
			if ( interfaceType == null )
			{
				throw new ArgumentNullException( "interfaceType" );
			}

			Type attributeType = typeof( ComEventsAttribute );
			object[] attributes = interfaceType.GetCustomAttributes( attributeType, false );

			// find the atribute going udp the inheritance tree
			if ( ( attributes == null ) || ( attributes.Length == 0 ) )
			{
				// The attribute is declared with Inherited = false, so base interfaces are
				// searched by hand. The first one found carrying the attribute wins.
				foreach ( Type i in interfaceType.GetInterfaces( ) )
				{
					interfaceType = i;

					attributes = interfaceType.GetCustomAttributes( attributeType, false );

					if ( ( attributes != null ) && ( attributes.Length > 0 ) )
					{
						// exit loop
						break;
					}
				}
			}

			if ( ( attributes == null ) || ( attributes.Length == 0 ) )
				return null;

			return (ComEventsAttribute) attributes[0];
		}

		private static Guid GetGuid( Type interfaceType )
		{
			// get valid type and make sure type is interface
			if ( ( interfaceType == null ) || ( interfaceType.IsInterface == false ) )
				return Guid.Empty;

			// get GuidAttribute of the interface type
			object[] attributes = interfaceType.GetCustomAttributes( typeof( GuidAttribute ), false );

			// check if there is one
			if ( ( attributes == null ) || ( attributes.Length == 0 ) )
				return Guid.Empty;

			GuidAttribute guidAttribute = (GuidAttribute) attributes[0];

			// check the attribute itself and its value
			if ( ( guidAttribute == null ) || ( guidAttribute.Value == null ) || ( guidAttribute.Value.Length == 0 ) )
				return Guid.Empty;

			// return guid or empty one on failure
			try
			{
				return new Guid( guidAttribute.Value );
			}
			catch ( FormatException )
			{
			}
			return Guid.Empty;
		}

		private static Guid GetGuid( string guid )
		{
			// check guid
			if ( ( guid == null ) || ( guid.Length == 0 ) )
				return Guid.Empty;

			// try converting
			try
			{
				return new Guid( guid );
			}
			catch ( FormatException )
			{
			}

			// check if user provided interface name
			Type interfaceType = Type.GetType( guid );

			if ( interfaceType != null )
			{
				return GetGuid( interfaceType );
			}

			return Guid.Empty;
		}

		private Type		_eventSinkType;
		private Guid		_eventsGuid;

		/// <summary>
		/// Event dispatcher interface.
		/// </summary>
		public Type EventSinkType
		{
			get { return _eventSinkType; }
		}

		/// <summary>
		/// GUID of the sink interface.
		/// </summary>
		public Guid EventsGuid
		{
			get { return _eventsGuid; }
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="ComEventsAttribute"/> class.
		/// </summary>
		/// 
		/// <param name="eventSinkType">Specifies sink interface type, which declares
		/// callbacks for COM events.</param>
		/// <param name="eventsGuid">GUID of the sink interface.</param>
		/// 
		public ComEventsAttribute( Type eventSinkType, Guid eventsGuid )
		{
			this._eventSinkType = eventSinkType;
			this._eventsGuid = eventsGuid;
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="ComEventsAttribute"/> class.
		/// </summary>
		/// 
		/// <param name="eventSinkType">Specifies sink interface type, which declares
		/// callbacks for COM events.</param>
		/// <param name="eventsGuid">GUID of the sink interface, specified as
		/// string.</param>
		/// 
		public ComEventsAttribute( Type eventSinkType, string eventsGuid )
		{
			this._eventSinkType = eventSinkType;
			this._eventsGuid = GetGuid( eventsGuid );
		}

		/// <summary>
		/// Inicializuje novou instanci objektu <see cref="ComEventsAttribute"/>.
		/// </summary>
		/// 
		/// <param name="eventSinkType">Specifies type of events sink interface, which declares
		/// methods to receive events from COM objects.</param>
		/// <param name="eventsGuid">GUID of the sink interface.</param>
		/// 
		public ComEventsAttribute( string eventSinkType, Guid eventsGuid )
		{
			// An unresolvable type name leaves EventSinkType null. No exception is raised.
			this._eventSinkType = Type.GetType( eventSinkType );
			this._eventsGuid = eventsGuid;
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="ComEventsAttribute"/> class.
		/// </summary>
		/// 
		/// <param name="eventSinkType">Specifies type of events sink interface, which declares
		/// methods to receive events from COM objects.</param>
		/// <param name="eventsGuid">GUID of the sink interface, specified as
		/// string.</param>
		/// 
		public ComEventsAttribute( string eventSinkType, string eventsGuid )
		{
			this._eventSinkType = Type.GetType( eventSinkType );
			this._eventsGuid = GetGuid( eventsGuid );
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="ComEventsAttribute"/> class.
		/// </summary>
		/// 
		/// <param name="eventSinkType">Specifies type of events sink interface, which declares
		/// methods to receive events from COM objects.</param>
		/// <param name="interfaceType">Specifies interface type, which contains GUID to use.</param>
		/// 
		public ComEventsAttribute( Type eventSinkType, Type interfaceType )
		{
			this._eventSinkType = eventSinkType;
			this._eventsGuid = GetGuid( interfaceType );
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="ComEventsAttribute"/> class.
		/// </summary>
		/// 
		/// <param name="eventSinkType">Specifies type of events sink interface, which declares
		/// methods to receive events from COM objects.</param>
		/// <param name="interfaceType">Name of interface type, which contains GUID to use.</param>
		/// 
		public ComEventsAttribute( string eventSinkType, Type interfaceType )
		{
			this._eventSinkType = Type.GetType( eventSinkType );
			this._eventsGuid = GetGuid( interfaceType );
		}
	}

	/// <summary>
	/// This is a RealProxy that maps calls on interfaceType to late-bound calls on a COM object, by
	/// member name.
	/// </summary>
	public class CELO : RealProxy
	{
		public object COM;

		static private object CreateCOM( string progID )
		{
			// Passing true makes an unregistered ProgID throw here instead of returning a null
			// type.
			Type type = Type.GetTypeFromProgID( progID, true );

			return Activator.CreateInstance( type );
		}
		public static IDisposable Create( string progID, Type interfaceType )
		{
			object com = CreateCOM( progID );

			CELO dispatcher = new CELO( com, interfaceType );
			// This yields null unless interfaceType extends IDisposable, and Dispose can only be
			// reached through the proxy when it does.
			return dispatcher.GetTransparentProxy( ) as IDisposable;
		}

		public static Professional Create( string progID )
		{
			return (Professional) Create( progID, typeof( Professional ) );
		}

		public CELO( object theCOM, Type interfaceType ) : base( interfaceType )
		{
			this.COM = theCOM;
		}

		public override IMessage Invoke( IMessage msg )
		{
			// Invoke expects every message to be a method call. A message of any other type fails
			// on the next dereference.
			IMethodCallMessage methodCall = msg as IMethodCallMessage;
			object retVal = null;

			// Get the method that is being called on the instance
			MethodInfo methodInfo = methodCall.MethodBase as MethodInfo;

			// Any call named Dispose is consumed here and never forwarded, even when the COM
			// interface declares its own Dispose. The call then returns null.
			if ( methodInfo.Name == "Dispose" )
			{
				Release( );
			}
			else
			{
				// Invoke the method on the COM object
				object com = this.COM;
				Type type = this.COM.GetType( );

				if ( methodInfo.Name.StartsWith( "get_" ) )
				{
					// Check if this is a property getter
					string property = methodInfo.Name.Substring( 4 );

					// For indexed properties, InArgs holds the index values. A plain property
					// passes an empty array.
					retVal = type.InvokeMember( property,
						BindingFlags.GetProperty, null, com, methodCall.InArgs );
				}
				else if ( methodInfo.Name.StartsWith( "set_" ) )
				{
					// Check if this is a property setter
					string property = methodInfo.Name.Substring( 4 );

					// For a setter, InArgs carries the index arguments, if any, followed by the
					// new value. PutDispProperty assigns the value itself rather than a reference
					// to it.
					retVal = type.InvokeMember( property,
						BindingFlags.PutDispProperty, null, com, methodCall.InArgs );
				}
				else
				{
					// This is a standard method invocation
					retVal = type.InvokeMember( methodInfo.Name,
						BindingFlags.InvokeMethod, null, com, methodCall.Args );
				}

				// Check if we need to wrap the returned object in a CELO
				if ( ( methodInfo.ReturnType.IsInterface ) && ( retVal != null ) )
				{
					// COM objects returned as interfaces get their own proxy, so calls on them go
					// through Invoke as well. Each proxy releases only its own reference to the
					// object on Dispose or finalization.
					CELO dispatcher = new CELO( retVal, methodInfo.ReturnType );
					retVal = dispatcher.GetTransparentProxy( );
				}
				else if ( ( methodInfo.ReturnType.IsEnum ) && ( retVal != null ) )
				{
					// The COM side returns the underlying number, for example 2. Its string form
					// "2" is parsed, which gives the enum member whose value is 2.
					retVal = Enum.Parse( methodInfo.ReturnType, retVal.ToString( ) );
				}
			}
			// No out arguments are returned, so values the COM method writes into out or ref
			// parameters never reach the caller.
			return new ReturnMessage( retVal, null, 0,
				methodCall.LogicalCallContext, methodCall );
		}

		private void Release( )
		{
			// Release runs from both Dispose and the finalizer. This check makes the second call
			// do nothing.
			if ( this.COM == null ) return;

			// Release this proxy's single reference on the RCW.  When the reference count reaches
			// 0 the object will physically be released.
			System.Runtime.InteropServices.Marshal.ReleaseComObject( this.COM );

			this.COM = null;
		}

		/// <summary>
		/// The finalizer releases the COM object when the proxy was never disposed.
		/// </summary>
		~CELO( )
		{
			this.Release( );
		}
	}

	/// <summary>
	/// Attribute associating ProgID with COM object.
	/// </summary>
	[AttributeUsage( AttributeTargets.Interface, Inherited = false, AllowMultiple = false ) ]
	public sealed class ComProgIdAttribute : Attribute
	{
		/// <summary>
		/// Get attribute from the specified interface.
		/// </summary>
		/// 
		/// <param name="interfaceType">Interface type to search attribute for.</param>
		/// 
		/// <returns>Returns ComProgIdAttribute if found or <b>null</b> otherwise.</returns>
		/// 
		/// <exception cref="ArgumentNullException">Interface type can not be <b>null</b>.</exception>
		///
		public static ComProgIdAttribute GetAttribute( Type interfaceType )
		{
			if ( interfaceType == null )
			{
				throw new ArgumentNullException( "interfaceType" );
			}

			Type attributeType = typeof( ComProgIdAttribute );
			object[] attributes = interfaceType.GetCustomAttributes( attributeType, false );

			// find the atribute going udp the inheritance tree
			if ( ( attributes == null ) || ( attributes.Length == 0 ) )
			{
				foreach ( Type i in interfaceType.GetInterfaces( ) )
				{
					interfaceType = i;

					attributes = interfaceType.GetCustomAttributes( attributeType, false );

					if ( ( attributes != null ) && ( attributes.Length > 0 ) )
					{
						// exit loop
						break;
					}
				}
			}

			if ( ( attributes == null ) || ( attributes.Length == 0 ) )
				return null;

			return (ComProgIdAttribute) attributes[0];
		}

		private string		_value;

		/// <summary>
		/// COM object's ProgID.
		/// </summary>
		public string Value
		{
			get { return _value; }
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="ComProgIdAttribute"/> class.
		/// </summary>
		/// 
		/// <param name="value">COM object's ProgID.</param>
		/// 
		public ComProgIdAttribute( string value )
		{
			this._value = value;
		}
	}

}
