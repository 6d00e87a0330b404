// Example: the licence check against a licence server (port from the first argument) and ISO dates.
using System;
using ZENDEVEX.CLASSES.DATETIME;
using ZENDEVEX.CLASSES.LICENSESERVER;

class Program
{
  static void Main(string[] args)
  {
    // The port comes from the first argument.
    LicenseCheck check = new LicenseCheck("127.0.0.1", int.Parse(args[0]), "DEMO-PRODUCT");
    Console.WriteLine("settings valid: " + check.validSettings());
    Console.WriteLine("server answers: " + LicenseCheck.checkConnection(check.Host, check.Port));
    string error;
    // checkLicense fills error through out, and it is printed with either result.
    Console.WriteLine("licence granted: " + check.checkLicense(out error) + " (" + error + ")");

    // These days lie at or near year boundaries, where the ISO week year can differ from the
    // calendar year.
    foreach (DateTime day in new[] { new DateTime(2008, 12, 29), new DateTime(2011, 1, 1), new DateTime(2016, 1, 3), new DateTime(2020, 12, 31) })
      Console.WriteLine(day.ToString("yyyy-MM-dd") + " leap " + ISODate.IsLeapYear(day.Year) + ", ISO " + ISODate.DisplayISODate(day));
  }
}
