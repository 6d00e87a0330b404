/*
 * Tests the CELO dispatcher and the COM attributes: proxies built for an interface forward method
 * calls, property gets and sets to a managed target, wrap interface-typed results in further
 * proxies and turn integers into enum values. The attribute classes find ProgId and event settings
 * on base interfaces and derive the event GUID from a string, a type name or nothing.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using System.Runtime.Remoting;
using Stubs.Automation;
using Xunit;
using ZENDEVEX.COM.ELO;

/// <summary>
/// Dark = 2 matches the 2 that Whole.Tone returns, which the proxy has to turn into Shade.Dark.
/// </summary>
public enum Shade { Light = 1, Dark = 2 }

public interface IPart { string Name { get; } }

public interface IWhole
{
  IPart GetPart(string name);
  Shade Tone { get; }
}

public class Part { public string Name { get; set; } }

/// <summary>
/// Whole implements no interface and returns object and int where IWhole declares IPart and Shade,
/// so the proxy must convert the results.
/// </summary>
public class Whole
{
  public object GetPart(string name) { return name == null ? null : new Part { Name = name }; }
  public int Tone { get { return 2; } }
}

/// <summary>
/// This Guid is what ComEventsAttribute reports as EventsGuid when it is given this type.
/// </summary>
[Guid("6f1b3a52-0c4e-4d2b-9a57-1e2f3a4b5c6d")]
public interface ISink { }

[ComProgId("Demo.Object")]
[ComEvents(typeof(ISink), typeof(ISink))]
public interface IBase { }

/// <summary>
/// It carries no attributes of its own, so the lookups must climb to IBase.
/// </summary>
public interface IDerived : IBase { }

public class CELOTests
{
  /// <summary>
  /// Builds a transparent proxy of type T that sends calls through CELO to target.
  /// </summary>
  static T Proxy<T>(object target)
  {
    CELO dispatcher = new CELO(target, typeof(T));
    GC.SuppressFinalize(dispatcher); // a managed target is no COM object to release
    return (T)dispatcher.GetTransparentProxy();
  }

  [Fact]
  public void ProfessionalCallsReachTheAutomationObject()
  {
    Professional pro = Proxy<Professional>(new AutomationObject(new Dictionary<string, string> { { "u", "p" } }));
    Assert.Equal(1, pro.Login("u", "p", "A"));                       // method call
    Assert.Equal(0, pro.ActiveUserId);                               // property get
    pro.PrepareObjectEx(0, 254, 0);
    pro.ObjShort = "Letter";                                         // property set
    int id = pro.SaveObject(0);
    Assert.Equal("Letter", pro.GetEntryName(id));
    pro.PrepareObjectEx(id, 0, 0);
    Assert.Equal("Letter", pro.ObjShort);
  }

  [Fact]
  public void InterfaceResultsAreWrappedAndEnumsParsed()
  {
    IWhole whole = Proxy<IWhole>(new Whole());
    IPart part = whole.GetPart("wheel");
    Assert.True(RemotingServices.IsTransparentProxy(part));
    // The nested proxy's target is a managed Part, so its finalizer is suppressed too.
    GC.SuppressFinalize(RemotingServices.GetRealProxy(part));
    Assert.Equal("wheel", part.Name);
    // A null result stays null and is not wrapped.
    Assert.Null(whole.GetPart(null));
    Assert.Equal(Shade.Dark, whole.Tone);
  }

  [Fact]
  public void AttributesAreFoundUpTheInterfaceTree()
  {
    Assert.Equal("Demo.Object", ComProgIdAttribute.GetAttribute(typeof(IDerived)).Value);
    ComEventsAttribute events = ComEventsAttribute.GetAttribute(typeof(IDerived));
    Assert.Equal(typeof(ISink), events.EventSinkType);
    Assert.Equal(new Guid("6f1b3a52-0c4e-4d2b-9a57-1e2f3a4b5c6d"), events.EventsGuid);
    // ISink carries no ComProgId, so the lookup yields null.
    Assert.Null(ComProgIdAttribute.GetAttribute(typeof(ISink)));
    Assert.Throws<ArgumentNullException>(() => ComEventsAttribute.GetAttribute(null));
  }

  [Fact]
  public void GuidsComeFromStringsTypeNamesOrNothing()
  {
    Assert.Equal(new Guid("6f1b3a52-0c4e-4d2b-9a57-1e2f3a4b5c6d"), new ComEventsAttribute(typeof(ISink), "6f1b3a52-0c4e-4d2b-9a57-1e2f3a4b5c6d").EventsGuid);
    Assert.Equal(new Guid("6f1b3a52-0c4e-4d2b-9a57-1e2f3a4b5c6d"), new ComEventsAttribute(typeof(ISink), typeof(ISink).AssemblyQualifiedName).EventsGuid);
    // An unparsable string and a type without a Guid attribute both give Guid.Empty; an unknown
    // type name gives a null sink type.
    Assert.Equal(Guid.Empty, new ComEventsAttribute(typeof(ISink), "not a guid").EventsGuid);
    Assert.Equal(Guid.Empty, new ComEventsAttribute(typeof(ISink), typeof(IBase)).EventsGuid);
    Assert.Null(new ComEventsAttribute("No.Such.Type", Guid.Empty).EventSinkType);
  }
}
