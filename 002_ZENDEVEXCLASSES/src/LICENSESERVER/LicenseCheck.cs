/*
 * Asks a license server over plain TCP whether a product is licensed, using a line-based text
 * exchange. checkConnection and the first half of checkLicense send a name request and compare the
 * reply with a fixed banner. Only on a match does checkLicense open a second connection and send a
 * timestamp and the product id, encrypted with Security.codiere. The license is accepted when the
 * decrypted reply equals that timestamp. checkLicense uses the Host, Port and ProductID fields;
 * checkConnection takes its own endpoint.
 */
using System;
using System.Net.Sockets;
using System.IO;

namespace ZENDEVEX.CLASSES.LICENSESERVER
{
  public class LicenseCheck
  {
    private string FHost;
    private int FPort;
    private string FProductID;

    /// <param name="Host">Computer mit dem Lizensierungs-Server</param>
    /// <param name="Port">Port des Lizensierungs-Servers</param>
    /// <param name="ProductID">Kennung des Produktes</param>
    public LicenseCheck(string Host, int Port, string ProductID)
    {
      FHost = Host;
      FPort = Port;
      FProductID = ProductID;
    }

    public string Host
    {
      get { return FHost; }
      set { FHost = value; }
    }

    public int Port
    {
      get { return FPort; }
      set { FPort = value; }
    }

    public string ProductID
    {
      get { return FProductID; }
      set { FProductID = value; }
    }

    public bool validSettings()
    {
      // Requires a non-empty Host and a Port from 1 to 65535; no connection is attempted.
      return (FHost != "" && FPort > 0 && FPort <= 65535);
    }

    public static bool checkConnection(string host, int port)
    {
      try
      {
        TcpClient tcpc = new TcpClient(System.Net.Sockets.AddressFamily.InterNetwork);
        tcpc.Connect(host, port);
        // The timeouts are set after Connect, so they cover only the exchange. A read that waits
        // more than 200 ms throws, and the catch then returns false.
        tcpc.SendTimeout = 200; tcpc.ReceiveTimeout = 200;
        // Get a client stream for reading and writing.
        NetworkStream stream = tcpc.GetStream();
        // open a stream writer
        System.IO.StreamWriter sw = new System.IO.StreamWriter(stream);
        sw.WriteLine("getName");
        sw.Flush();
        string TempValue = string.Empty;
        int Value;
        // Reads until the server closes the stream, turning each byte into one char and dropping
        // CR and LF, so a multi-line reply becomes one string.
        while ((Value = stream.ReadByte()) != -1)
        {
          Char TempChar = (char)Value;
          if (TempChar.ToString() != "\r")
          {
            if (TempChar.ToString() != "\n")
            {
              TempValue = TempValue + TempChar;
            }
          }
        }
        sw.WriteLine("QUIT");
        sw.Flush();
        tcpc.Close();


        return (TempValue == ">docufied< License-Server");
      }
      catch (Exception)
      {
        return false;
      }
    }

    public bool checkLicense(out string ErrorText)
    {
      bool b = false;
      string FAnswer = "";
      ErrorText = "";

      try
      {
        //Wenn keine Verbindung zum LicenseServer zustande kommt soll es so weitergehen wie vorher
        TcpClient tcpc = new TcpClient(System.Net.Sockets.AddressFamily.InterNetwork);
        tcpc.Connect(FHost, FPort);
        // Get a client stream for reading and writing.
        NetworkStream stream = tcpc.GetStream();
        // open a stream writer
        System.IO.StreamWriter sw = new System.IO.StreamWriter(stream);
        sw.WriteLine("getName");
        sw.Flush();
        int Value;
        while ((Value = stream.ReadByte()) != -1)
        {
          Char TempChar = (char)Value;
          if (TempChar.ToString() != "\r")
          {
            if (TempChar.ToString() != "\n")
            {
              FAnswer = FAnswer + TempChar;
            }
          }
        }
        sw.WriteLine("QUIT");
        sw.Flush();
        tcpc.Close();

        // If the banner differs, no license request is sent and false is returned with ErrorText
        // still empty.
        if ((FAnswer == ">docufied< License-Server") )
        {
          //prüfen ob die Lizenz vorhanden ist
          tcpc = new TcpClient(System.Net.Sockets.AddressFamily.InterNetwork);
          tcpc.Connect(FHost, FPort);
          stream = tcpc.GetStream();
          sw = new System.IO.StreamWriter(stream);

          FAnswer = "";

          // The timestamp acts as a challenge: the reply counts only if it decrypts, with the
          // second key pair, to exactly this string. The product id is sent but is not expected
          // back.
          string SendString = System.DateTime.Now.ToString("dd.MM.yyyy HH:mm:ss");
          Security crypt = new Security();
          sw.WriteLine(crypt.codiere(SendString + ' ' + FProductID, 22571, 509525707));
          sw.Flush();
          while ((Value = stream.ReadByte()) != -1)
          {
            Char TempChar = (char)Value;
            if (TempChar.ToString() != "\r")
            {
              if (TempChar.ToString() != "\n")
              {
                FAnswer = FAnswer + TempChar;
              }
            }
          }
          b = crypt.decodiere(FAnswer, 94467467, 400386223) == SendString;
          if (!b)
          {
            // ErrorText holds the raw, undecrypted server reply.
            ErrorText = "Der Server meldete: " + FAnswer;
          }
          sw.WriteLine("QUIT");
          sw.Flush();
          tcpc.Close();
        }
      }
      catch (Exception Excpt)
      {
        // A socket or stream failure in either connection ends here, so a false caused by an
        // exception always comes with a non-empty message.
        ErrorText = "Die Verbindung zum LicenseServer konnte nicht hergestellt werden.\r\n" + Excpt.Message;
        b = false;
      }
      return b;
    }


  }
}
