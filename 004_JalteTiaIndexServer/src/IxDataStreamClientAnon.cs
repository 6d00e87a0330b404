/*
 * Turns remote calls on one service interface into serializable call objects and carries them over
 * HTTP. Each call class holds its arguments, a return slot and an exception-text slot. Its read
 * and write stream these fields in one fixed order, so the same object shape can serve as request
 * and reply. Its execute casts a given target to the interface, runs the call, keeps the result or
 * the exception text, and then nulls its reference-typed arguments. The HTTP client must call
 * negotiate first to get the stream version and cookies; sendReceive then posts one serialized
 * call and returns the call object decoded from the response, using that version, the registry and
 * the cookies.
 */
using System;
using System.CodeDom.Compiler;
using System.IO;
using System.Net;
using JalteTia.IndexServer;

namespace JalteTia.IndexServer
{
  /// <summary>
  /// Call object for startAdHocWorkFlow, the widest call in this file: eleven arguments besides the
  /// client info, an int result and exception text.
  /// </summary>
  internal class IxDataStreamMethodIXServicePortIFStartAdHocWorkFlow : IxDataStream.Method
  {

    internal ClientInfo ci;
    internal string name;
    internal string objId;
    internal string[] arrUserIds;
    internal string nodeName;
    internal bool forValidation;
    internal bool serialFlow;
    internal string cancelUserId;
    internal string cancelMessage;
    internal string finishedUserId;
    internal string finishedMessage;
    internal string finishedScript;

    /// <summary>
    /// Set only by execute, yet written after the arguments on every write, so a fresh request
    /// carries 0 here.
    /// </summary>
    internal int ixdatastreamMethodReturn;
    /// <summary>
    /// Stays null unless execute caught an exception; it then holds that exception's full ToString
    /// text.
    /// </summary>
    internal string ixdatastreamMethodException;

    /// <summary>
    /// Returns a blank instance of this call with every field at its default, because read fills an
    /// object passed to it rather than creating one.
    /// </summary>
    public override Object createObject()
    {
      return new IxDataStreamMethodIXServicePortIFStartAdHocWorkFlow();
    }

    public override Object createArray(int size)
    {
      return new IxDataStreamMethodIXServicePortIFStartAdHocWorkFlow[size];
    }

    public override void read(IxDataStream.Input strm, Object obj)
    {
      // Fills the object passed in, not this. The order must match write field for field, or every
      // later value is misread.
      IxDataStreamMethodIXServicePortIFStartAdHocWorkFlow _ = (IxDataStreamMethodIXServicePortIFStartAdHocWorkFlow)obj;
      _.ci = (ClientInfo)strm.readObject();
      _.name = strm.readString();
      _.objId = strm.readString();
      _.arrUserIds = strm.readArrayString();
      _.nodeName = strm.readString();
      _.forValidation = strm.readBoolean();
      _.serialFlow = strm.readBoolean();
      _.cancelUserId = strm.readString();
      _.cancelMessage = strm.readString();
      _.finishedUserId = strm.readString();
      _.finishedMessage = strm.readString();
      _.finishedScript = strm.readString();
      // The return and exception slots are read as well, so a decoded reply brings the remote
      // result back in the same fields a request left empty.
      _.ixdatastreamMethodReturn = strm.readInt();
      _.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFStartAdHocWorkFlow _ = (IxDataStreamMethodIXServicePortIFStartAdHocWorkFlow)obj;
      // Writes in exactly the order read expects; a new field must go at the same position in both
      // methods.
      strm.writeObject(_.ci);
      strm.writeString(_.name);
      strm.writeString(_.objId);
      strm.writeArrayString(_.arrUserIds);
      strm.writeString(_.nodeName);
      strm.writeBoolean(_.forValidation);
      strm.writeBoolean(_.serialFlow);
      strm.writeString(_.cancelUserId);
      strm.writeString(_.cancelMessage);
      strm.writeString(_.finishedUserId);
      strm.writeString(_.finishedMessage);
      strm.writeString(_.finishedScript);
      strm.writeInt(_.ixdatastreamMethodReturn);
      strm.writeString(_.ixdatastreamMethodException);
    }

    public override String getInterfaceName()
    {
      // Names the interface that execute casts its target to; every call class in this file
      // returns this same string.
      return "IXServicePortIF";
    }

    public override void execute(Object targetInterface)
    {
      try
      {
        // A target that does not implement the interface throws InvalidCastException here, and the
        // catch records it like any other call failure.
        IXServicePortIF servicePortIF = (IXServicePortIF)targetInterface;
        ixdatastreamMethodReturn = servicePortIF.startAdHocWorkFlow(ci, name, objId, arrUserIds, nodeName, forValidation, serialFlow, cancelUserId, cancelMessage, finishedUserId, finishedMessage, finishedScript);
      }
      catch (System.Exception ixdatastreamException)
      {
        // Exceptions are recorded as text rather than rethrown, so a caller of execute learns of a
        // failure only through this field.
        ixdatastreamMethodException = ixdatastreamException.ToString();
      }
      finally
      {
        // Drops the reference-typed arguments after the call so that a later write sends them as
        // null; the two bool flags cannot be nulled and keep their values.
        ci = null;
        name = null;
        objId = null;
        arrUserIds = null;
        nodeName = null;
        cancelUserId = null;
        cancelMessage = null;
        finishedUserId = null;
        finishedMessage = null;
        finishedScript = null;
      }
    }
  }

  /// <summary>
  /// Call object for setServerInfoDM, a void call, so only exception text can come back.
  /// </summary>
  internal class IxDataStreamMethodIXServicePortIFSetServerInfoDM : IxDataStream.Method
  {

    internal ClientInfo ci;
    internal ServerInfoDM serverInfo;

    internal string ixdatastreamMethodException;

    public override Object createObject()
    {
      return new IxDataStreamMethodIXServicePortIFSetServerInfoDM();
    }

    public override Object createArray(int size)
    {
      return new IxDataStreamMethodIXServicePortIFSetServerInfoDM[size];
    }

    public override void read(IxDataStream.Input strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFSetServerInfoDM _ = (IxDataStreamMethodIXServicePortIFSetServerInfoDM)obj;
      _.ci = (ClientInfo)strm.readObject();
      // The read order is client info, server info, exception text, matching write below.
      _.serverInfo = (ServerInfoDM)strm.readObject();
      _.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFSetServerInfoDM _ = (IxDataStreamMethodIXServicePortIFSetServerInfoDM)obj;
      strm.writeObject(_.ci);
      strm.writeObject(_.serverInfo);
      strm.writeString(_.ixdatastreamMethodException);
    }

    public override String getInterfaceName()
    {
      return "IXServicePortIF";
    }

    public override void execute(Object targetInterface)
    {
      try
      {
        IXServicePortIF servicePortIF = (IXServicePortIF)targetInterface;
        // Nothing is stored on success; the exception field simply stays null.
        servicePortIF.setServerInfoDM(ci, serverInfo);
      }
      catch (System.Exception ixdatastreamException)
      {
        ixdatastreamMethodException = ixdatastreamException.ToString();
      }
      finally
      {
        ci = null;
        serverInfo = null;
      }
    }
  }

  /// <summary>
  /// Call object for sendEvents, which takes a long subscription id and an array of events.
  /// </summary>
  internal class IxDataStreamMethodIXServicePortIFSendEvents : IxDataStream.Method
  {

    internal ClientInfo ci;
    internal long subsId;
    internal Event[] events;

    internal string ixdatastreamMethodException;

    public override Object createObject()
    {
      return new IxDataStreamMethodIXServicePortIFSendEvents();
    }

    public override Object createArray(int size)
    {
      return new IxDataStreamMethodIXServicePortIFSendEvents[size];
    }

    public override void read(IxDataStream.Input strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFSendEvents _ = (IxDataStreamMethodIXServicePortIFSendEvents)obj;
      _.ci = (ClientInfo)strm.readObject();
      _.subsId = strm.readLong();
      // readArrayObject's result is cast directly to Event[] before assignment.
      _.events = (Event[])strm.readArrayObject();
      _.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFSendEvents _ = (IxDataStreamMethodIXServicePortIFSendEvents)obj;
      strm.writeObject(_.ci);
      strm.writeLong(_.subsId);
      strm.writeArrayObject(_.events);
      strm.writeString(_.ixdatastreamMethodException);
    }

    public override String getInterfaceName()
    {
      return "IXServicePortIF";
    }

    public override void execute(Object targetInterface)
    {
      try
      {
        IXServicePortIF servicePortIF = (IXServicePortIF)targetInterface;
        // A void call, so success shows only as a null exception field.
        servicePortIF.sendEvents(ci, subsId, events);
      }
      catch (System.Exception ixdatastreamException)
      {
        ixdatastreamMethodException = ixdatastreamException.ToString();
      }
      finally
      {
        ci = null;
        // subsId is a long and cannot be nulled, so it keeps its value for any later write.
        events = null;
      }
    }
  }

  /// <summary>
  /// Call object for reload, whose only argument is the client info.
  /// </summary>
  internal class IxDataStreamMethodIXServicePortIFReload : IxDataStream.Method
  {

    internal ClientInfo ci;

    internal string ixdatastreamMethodException;

    public override Object createObject()
    {
      return new IxDataStreamMethodIXServicePortIFReload();
    }

    public override Object createArray(int size)
    {
      return new IxDataStreamMethodIXServicePortIFReload[size];
    }

    public override void read(IxDataStream.Input strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFReload _ = (IxDataStreamMethodIXServicePortIFReload)obj;
      // Only two fields are streamed: the client info and the exception text.
      _.ci = (ClientInfo)strm.readObject();
      _.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFReload _ = (IxDataStreamMethodIXServicePortIFReload)obj;
      strm.writeObject(_.ci);
      strm.writeString(_.ixdatastreamMethodException);
    }

    public override String getInterfaceName()
    {
      return "IXServicePortIF";
    }

    public override void execute(Object targetInterface)
    {
      try
      {
        IXServicePortIF servicePortIF = (IXServicePortIF)targetInterface;
        servicePortIF.reload(ci);
      }
      catch (System.Exception ixdatastreamException)
      {
        ixdatastreamMethodException = ixdatastreamException.ToString();
      }
      finally
      {
        ci = null;
      }
    }
  }

  /// <summary>
  /// Call object for getSessionFromTicket, which takes an int options value and returns a
  /// LoginResult.
  /// </summary>
  internal class IxDataStreamMethodIXServicePortIFGetSessionFromTicket : IxDataStream.Method
  {

    internal ClientInfo ci;
    internal int options;

    internal LoginResult ixdatastreamMethodReturn;
    internal string ixdatastreamMethodException;

    public override Object createObject()
    {
      return new IxDataStreamMethodIXServicePortIFGetSessionFromTicket();
    }

    public override Object createArray(int size)
    {
      return new IxDataStreamMethodIXServicePortIFGetSessionFromTicket[size];
    }

    public override void read(IxDataStream.Input strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFGetSessionFromTicket _ = (IxDataStreamMethodIXServicePortIFGetSessionFromTicket)obj;
      _.ci = (ClientInfo)strm.readObject();
      // options is a plain int on the wire, read between the client info and the return object.
      _.options = strm.readInt();
      _.ixdatastreamMethodReturn = (LoginResult)strm.readObject();
      _.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFGetSessionFromTicket _ = (IxDataStreamMethodIXServicePortIFGetSessionFromTicket)obj;
      strm.writeObject(_.ci);
      strm.writeInt(_.options);
      strm.writeObject(_.ixdatastreamMethodReturn);
      strm.writeString(_.ixdatastreamMethodException);
    }

    public override String getInterfaceName()
    {
      return "IXServicePortIF";
    }

    public override void execute(Object targetInterface)
    {
      try
      {
        IXServicePortIF servicePortIF = (IXServicePortIF)targetInterface;
        ixdatastreamMethodReturn = servicePortIF.getSessionFromTicket(ci, options);
      }
      catch (System.Exception ixdatastreamException)
      {
        ixdatastreamMethodException = ixdatastreamException.ToString();
      }
      finally
      {
        // Only ci is cleared; the int options and the LoginResult return stay set.
        ci = null;
      }
    }
  }

  /// <summary>
  /// Call object for executeRegisteredFunction: a function name and an Any parameter go in, and an
  /// Any result comes out.
  /// </summary>
  internal class IxDataStreamMethodIXServicePortIFExecuteRegisteredFunction : IxDataStream.Method
  {

    internal ClientInfo ci;
    internal string functionName;
    internal Any param;

    internal Any ixdatastreamMethodReturn;
    internal string ixdatastreamMethodException;

    public override Object createObject()
    {
      return new IxDataStreamMethodIXServicePortIFExecuteRegisteredFunction();
    }

    public override Object createArray(int size)
    {
      return new IxDataStreamMethodIXServicePortIFExecuteRegisteredFunction[size];
    }

    public override void read(IxDataStream.Input strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFExecuteRegisteredFunction _ = (IxDataStreamMethodIXServicePortIFExecuteRegisteredFunction)obj;
      _.ci = (ClientInfo)strm.readObject();
      _.functionName = strm.readString();
      _.param = (Any)strm.readObject();
      _.ixdatastreamMethodReturn = (Any)strm.readObject();
      _.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFExecuteRegisteredFunction _ = (IxDataStreamMethodIXServicePortIFExecuteRegisteredFunction)obj;
      strm.writeObject(_.ci);
      strm.writeString(_.functionName);
      strm.writeObject(_.param);
      strm.writeObject(_.ixdatastreamMethodReturn);
      strm.writeString(_.ixdatastreamMethodException);
    }

    public override String getInterfaceName()
    {
      return "IXServicePortIF";
    }

    public override void execute(Object targetInterface)
    {
      try
      {
        IXServicePortIF servicePortIF = (IXServicePortIF)targetInterface;
        // Both the parameter and the result are of type Any, so their content depends on the
        // registered function.
        ixdatastreamMethodReturn = servicePortIF.executeRegisteredFunction(ci, functionName, param);
      }
      catch (System.Exception ixdatastreamException)
      {
        ixdatastreamMethodException = ixdatastreamException.ToString();
      }
      finally
      {
        // The Any result is not cleared, so it survives for the reply.
        ci = null;
        functionName = null;
        param = null;
      }
    }
  }

  /// <summary>
  /// Call object for deleteNotes: an array of note ids and a LockZ go in, and the call returns
  /// nothing.
  /// </summary>
  internal class IxDataStreamMethodIXServicePortIFDeleteNotes : IxDataStream.Method
  {

    internal ClientInfo ci;
    internal string[] noteIds;
    internal LockZ unlockZ;

    internal string ixdatastreamMethodException;

    public override Object createObject()
    {
      return new IxDataStreamMethodIXServicePortIFDeleteNotes();
    }

    public override Object createArray(int size)
    {
      return new IxDataStreamMethodIXServicePortIFDeleteNotes[size];
    }

    public override void read(IxDataStream.Input strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFDeleteNotes _ = (IxDataStreamMethodIXServicePortIFDeleteNotes)obj;
      _.ci = (ClientInfo)strm.readObject();
      // The id array is read as a string array, the same way write emits it.
      _.noteIds = strm.readArrayString();
      _.unlockZ = (LockZ)strm.readObject();
      _.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFDeleteNotes _ = (IxDataStreamMethodIXServicePortIFDeleteNotes)obj;
      strm.writeObject(_.ci);
      strm.writeArrayString(_.noteIds);
      strm.writeObject(_.unlockZ);
      strm.writeString(_.ixdatastreamMethodException);
    }

    public override String getInterfaceName()
    {
      return "IXServicePortIF";
    }

    public override void execute(Object targetInterface)
    {
      try
      {
        IXServicePortIF servicePortIF = (IXServicePortIF)targetInterface;
        servicePortIF.deleteNotes(ci, noteIds, unlockZ);
      }
      catch (System.Exception ixdatastreamException)
      {
        ixdatastreamMethodException = ixdatastreamException.ToString();
      }
      finally
      {
        ci = null;
        noteIds = null;
        unlockZ = null;
      }
    }
  }

  /// <summary>
  /// Call object for createNoteTemplate, which takes a user id and returns a NoteTemplate.
  /// </summary>
  internal class IxDataStreamMethodIXServicePortIFCreateNoteTemplate : IxDataStream.Method
  {

    internal ClientInfo ci;
    internal string userId;

    internal NoteTemplate ixdatastreamMethodReturn;
    internal string ixdatastreamMethodException;

    public override Object createObject()
    {
      return new IxDataStreamMethodIXServicePortIFCreateNoteTemplate();
    }

    public override Object createArray(int size)
    {
      return new IxDataStreamMethodIXServicePortIFCreateNoteTemplate[size];
    }

    public override void read(IxDataStream.Input strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFCreateNoteTemplate _ = (IxDataStreamMethodIXServicePortIFCreateNoteTemplate)obj;
      _.ci = (ClientInfo)strm.readObject();
      _.userId = strm.readString();
      _.ixdatastreamMethodReturn = (NoteTemplate)strm.readObject();
      _.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFCreateNoteTemplate _ = (IxDataStreamMethodIXServicePortIFCreateNoteTemplate)obj;
      strm.writeObject(_.ci);
      strm.writeString(_.userId);
      strm.writeObject(_.ixdatastreamMethodReturn);
      strm.writeString(_.ixdatastreamMethodException);
    }

    public override String getInterfaceName()
    {
      return "IXServicePortIF";
    }

    public override void execute(Object targetInterface)
    {
      try
      {
        IXServicePortIF servicePortIF = (IXServicePortIF)targetInterface;
        // The template returned is stored in the return slot and kept after the finally block
        // runs.
        ixdatastreamMethodReturn = servicePortIF.createNoteTemplate(ci, userId);
      }
      catch (System.Exception ixdatastreamException)
      {
        ixdatastreamMethodException = ixdatastreamException.ToString();
      }
      finally
      {
        ci = null;
        userId = null;
      }
    }
  }

  /// <summary>
  /// Call object for checkoutMap: a domain name, an id, key names and a LockZ go in, and MapData
  /// comes out.
  /// </summary>
  internal class IxDataStreamMethodIXServicePortIFCheckoutMap : IxDataStream.Method
  {

    internal ClientInfo ci;
    internal string domainName;
    internal string id;
    internal string[] keyNames;
    internal LockZ lockZ;

    internal MapData ixdatastreamMethodReturn;
    internal string ixdatastreamMethodException;

    public override Object createObject()
    {
      return new IxDataStreamMethodIXServicePortIFCheckoutMap();
    }

    public override Object createArray(int size)
    {
      return new IxDataStreamMethodIXServicePortIFCheckoutMap[size];
    }

    public override void read(IxDataStream.Input strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFCheckoutMap _ = (IxDataStreamMethodIXServicePortIFCheckoutMap)obj;
      _.ci = (ClientInfo)strm.readObject();
      _.domainName = strm.readString();
      _.id = strm.readString();
      // The key-name array sits between the id and the lock object on the wire.
      _.keyNames = strm.readArrayString();
      _.lockZ = (LockZ)strm.readObject();
      _.ixdatastreamMethodReturn = (MapData)strm.readObject();
      _.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFCheckoutMap _ = (IxDataStreamMethodIXServicePortIFCheckoutMap)obj;
      strm.writeObject(_.ci);
      strm.writeString(_.domainName);
      strm.writeString(_.id);
      strm.writeArrayString(_.keyNames);
      strm.writeObject(_.lockZ);
      strm.writeObject(_.ixdatastreamMethodReturn);
      strm.writeString(_.ixdatastreamMethodException);
    }

    public override String getInterfaceName()
    {
      return "IXServicePortIF";
    }

    public override void execute(Object targetInterface)
    {
      try
      {
        IXServicePortIF servicePortIF = (IXServicePortIF)targetInterface;
        ixdatastreamMethodReturn = servicePortIF.checkoutMap(ci, domainName, id, keyNames, lockZ);
      }
      catch (System.Exception ixdatastreamException)
      {
        ixdatastreamMethodException = ixdatastreamException.ToString();
      }
      finally
      {
        ci = null;
        domainName = null;
        id = null;
        keyNames = null;
        lockZ = null;
      }
    }
  }

  /// <summary>
  /// Call object for checkinDocDupl: sord, sordZ, document and an unlock LockZ go in, and a
  /// Document comes out.
  /// </summary>
  internal class IxDataStreamMethodIXServicePortIFCheckinDocDupl : IxDataStream.Method
  {

    internal ClientInfo ci;
    internal Sord sord;
    internal SordZ sordZ;
    internal Document document;
    internal LockZ unlockZ;

    internal Document ixdatastreamMethodReturn;
    internal string ixdatastreamMethodException;

    public override Object createObject()
    {
      return new IxDataStreamMethodIXServicePortIFCheckinDocDupl();
    }

    public override Object createArray(int size)
    {
      return new IxDataStreamMethodIXServicePortIFCheckinDocDupl[size];
    }

    public override void read(IxDataStream.Input strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFCheckinDocDupl _ = (IxDataStreamMethodIXServicePortIFCheckinDocDupl)obj;
      _.ci = (ClientInfo)strm.readObject();
      _.sord = (Sord)strm.readObject();
      _.sordZ = (SordZ)strm.readObject();
      _.document = (Document)strm.readObject();
      _.unlockZ = (LockZ)strm.readObject();
      _.ixdatastreamMethodReturn = (Document)strm.readObject();
      _.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFCheckinDocDupl _ = (IxDataStreamMethodIXServicePortIFCheckinDocDupl)obj;
      strm.writeObject(_.ci);
      strm.writeObject(_.sord);
      strm.writeObject(_.sordZ);
      strm.writeObject(_.document);
      strm.writeObject(_.unlockZ);
      strm.writeObject(_.ixdatastreamMethodReturn);
      strm.writeString(_.ixdatastreamMethodException);
    }

    public override String getInterfaceName()
    {
      return "IXServicePortIF";
    }

    public override void execute(Object targetInterface)
    {
      try
      {
        IXServicePortIF servicePortIF = (IXServicePortIF)targetInterface;
        ixdatastreamMethodReturn = servicePortIF.checkinDocDupl(ci, sord, sordZ, document, unlockZ);
      }
      catch (System.Exception ixdatastreamException)
      {
        ixdatastreamMethodException = ixdatastreamException.ToString();
      }
      finally
      {
        // All five arguments are reference types, so after the call only the returned document and
        // the exception text remain set.
        ci = null;
        sord = null;
        sordZ = null;
        document = null;
        unlockZ = null;
      }
    }
  }

  /// <summary>
  /// HTTP transport for call objects. negotiate runs once and sendReceive runs per call;
  /// streamVersion and cookies carry state between them.
  /// </summary>
  public class IxDataStreamClientHttp : IxDataStreamClient
  {
    /// <summary>
    /// Base URL: negotiate appends a query string to it, and sendReceive posts to it unchanged.
    /// </summary>
    public string ixUrl;

    /// <summary>
    /// Starts empty so sendReceive can add it to a request even before negotiate has run; negotiate
    /// and any reply carrying cookies replace it.
    /// </summary>
    CookieCollection cookies = new CookieCollection();

    /// <summary>
    /// The version string the server answered in negotiate, null until then. It goes into the
    /// request header and configures both stream directions.
    /// </summary>
    string streamVersion;
    protected int timeoutSeconds;

    protected IxDataStream.Registry registry;

    public IxDataStreamClientHttp(string ixUrl, int timeoutSeconds, IxDataStream.Registry registry)
    {
      this.ixUrl = ixUrl;
      // Zero means 120 seconds. The value is later multiplied by 1000, so 120 gives a 120000 ms
      // request timeout; a negative value is kept as given.
      this.timeoutSeconds = timeoutSeconds != 0 ? timeoutSeconds : 120;
      this.registry = registry;
    }

    /// <summary>
    /// Sends the highest stream version the caller accepts in the IXDATASTREAM header and stores
    /// the version the server answers in the same header. It returns true on success and false on
    /// any failure, unless throwEx asks for the exception to be rethrown.
    /// </summary>
    public Boolean negotiate(string maxStreamVersion, Boolean throwEx)
    {
      HttpWebResponse res = null;
      Boolean ok = false;
      try {
        string url = ixUrl + "?cmd=negotiate";

        HttpWebRequest req = (HttpWebRequest)HttpWebRequest.Create(url);
        req.Credentials = CredentialCache.DefaultCredentials;
        // A CookieContainer must be set for HttpWebResponse.Cookies to be filled, so that the
        // cookies can be captured below.
        req.CookieContainer = new CookieContainer();
        req.Timeout = timeoutSeconds * 1000;
        req.Headers.Add("IXDATASTREAM", maxStreamVersion);

        res = (HttpWebResponse)req.GetResponse();
        // If the server omits the header this becomes null, and the method still reports success.
        streamVersion = res.Headers["IXDATASTREAM"];
        // Replaces the stored cookies outright, even with an empty collection.
        cookies = res.Cookies;

        ok = true;
      } catch (System.Exception ex) {
        if (throwEx) {
          throw ex;
        }
      } finally {
        // The response is closed whether the request succeeded or failed; ok stays false when an
        // exception was swallowed.
        if (res != null) {
          res.Close();
        }
      }
      return ok;
    }

    /// <summary>
    /// Serializes one call object, posts it, and returns the call object decoded from the reply. No
    /// catch exists, so network and decoding failures reach the caller.
    /// </summary>
    public IxDataStream.Method sendReceive(IxDataStream.Method m)
    {
      Stream reqStream = null;
      HttpWebResponse res = null;
      
      // Sets default credentials on the process-wide default proxy, which affects every request
      // that uses that proxy, not only this one.
      if (System.Net.WebRequest.DefaultWebProxy != null) {
        System.Net.WebRequest.DefaultWebProxy.Credentials = CredentialCache.DefaultCredentials;
      }
      
      try {
        HttpWebRequest req = (HttpWebRequest)HttpWebRequest.Create(ixUrl);
        req.Credentials = CredentialCache.DefaultCredentials;
        req.Timeout = timeoutSeconds * 1000;
        req.Method = "POST";

        // The call is serialized into memory first so its byte length is known and ContentLength
        // can be set before the request stream is opened.
        MemoryStream memStream = new MemoryStream();
        IxDataStream.Output ostrm = new IxDataStream.Output(memStream, registry, streamVersion);
        ostrm.writeObject(m);

        byte[] body = memStream.ToArray();
        req.ContentLength = body.Length;
        req.ContentType = "application/octet-stream";
        // One negotiated version goes into the header and also configures the writer above and the
        // reader below.
        req.Headers.Add("IXDATASTREAM", streamVersion);
        req.CookieContainer = new CookieContainer();
        // Sends back the cookies stored by negotiate or by an earlier reply.
        req.CookieContainer.Add(this.cookies);

        // The whole body is written to the request stream before GetResponse, matching the length
        // already declared.
        reqStream = req.GetRequestStream();
        reqStream.Write(body, 0, body.Length);

        res = (HttpWebResponse)req.GetResponse();

        IxDataStream.Input istrm = new IxDataStream.Input(res.GetResponseStream(), registry, streamVersion);
        // The reply is decoded with the same registry and version. Its return and exception fields
        // carry the outcome, which this method does not inspect.
        m = (IxDataStream.Method)istrm.readObject();
        
        // Cookies are replaced only when the reply sets some, so a reply without cookies keeps the
        // earlier set.
        if (res.Cookies.Count != 0) {
          cookies = res.Cookies;
        }
        
        return m;
      }
      finally {
        // Both streams are closed on success and on failure, and exceptions still propagate.
        if (reqStream != null) reqStream.Close();
        if (res != null) res.Close();
      }
    }

    /// <summary>
    /// Exposes the version stored by negotiate, which is null before a successful negotiate.
    /// </summary>
    public string StreamVersion
    {
      get
      {
        return streamVersion;
      }
    }
  }
}
