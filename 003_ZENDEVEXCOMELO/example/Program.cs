// Example: Professional calls made through the CELO proxy over the automation stand-in
// (CELO.Create needs COM, which this machine lacks; the proxy is made from CELO's public constructor).
using System;
using System.Collections.Generic;
using Stubs.Automation;
using ZENDEVEX.COM.ELO;

class Program
{
  static void Main()
  {
    AutomationObject client = new AutomationObject(new Dictionary<string, string> { { "admin", "secret" }, { "anna", "pw" } });
    CELO dispatcher = new CELO(client, typeof(Professional));
    // The stand-in is a managed object, not a COM object: CELO's release must not run on it.
    GC.SuppressFinalize(dispatcher);
    Professional pro = (Professional)dispatcher.GetTransparentProxy();

    Console.WriteLine("login with a wrong password: " + pro.Login("anna", "wrong", "Demo"));
    Console.WriteLine("login: " + pro.Login("anna", "pw", "Demo") + ", user id " + pro.ActiveUserId + ", archive " + pro.GetArcName());
    List<int> ids = new List<int>();
    foreach (string name in new[] { "Invoice 4711", "Delivery note 0815" })
    {
      pro.PrepareObjectEx(0, 254, 0);
      pro.ObjShort = name;
      pro.ObjIndex = "#" + name.Substring(name.LastIndexOf(' ') + 1);
      pro.SetObjAttrib(0, "Customer " + ids.Count);
      ids.Add(pro.SaveObject(0));
    }
    foreach (int id in ids)
    {
      pro.PrepareObjectEx(id, 0, 0);
      Console.WriteLine("entry " + id + ": " + pro.ObjShort + " index " + pro.ObjIndex + " attrib " + pro.GetObjAttrib(0));
    }
    Console.WriteLine("delete entry " + ids[0] + ": " + pro.DeleteObj(ids[0]) + ", its name now '" + pro.GetEntryName(ids[0]) + "', entry " + ids[1] + " is '" + pro.GetEntryName(ids[1]) + "'");
  }
}
