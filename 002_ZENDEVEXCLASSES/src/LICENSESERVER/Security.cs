/*
 * Encrypts and decrypts text by modular exponentiation over pairs of characters, writing each
 * result as a base-34 digit string. codiere packs two chars into one number, raises it with CodeOf
 * and encodes it through IntToMy and wandle. decodiere parses each '-'-separated group back with
 * MyToInt and reWandle, raises it with the other exponent and unpacks the two chars.
 */
using System;
using System.Collections.Generic;

namespace ZENDEVEX.CLASSES.LICENSESERVER
{
  class Security
  {

    /// <summary>
    /// Digits 0-9 map to '0'-'9' and 10-33 map to 'A'-'Z', skipping 'I' and 'O'; 18 gives 'J' and
    /// 33 gives 'Z'.
    /// </summary>
    private char wandle(int zahl)
    {
      if (zahl >= 0 && zahl <= 9)
      {
        zahl = zahl + 48;
      }
      else
        if (zahl >= 10 && zahl <= 17)
        {
          zahl = zahl + 55;
        }
        else
          if (zahl >= 18 && zahl <= 22)
          {
            zahl = zahl + 56;
          }
          else
          {
            zahl = zahl + 57;
          }
      return (char)zahl;
    }

    private int reWandle(char zeichen)
    {
      if (zeichen >= '0' && zeichen <= '9')
      {
        return (zeichen - '0');
      }
      else
        if (zeichen >= 'A' && zeichen <= 'H')
        {
          return (zeichen - 'A' + 10);
        }
        else
          if (zeichen >= 'J' && zeichen <= 'N')
          {
            return (zeichen - 'J' + 18);
          }
          else
          {
            try
            {
              return (zeichen - 'P' + 23);
            }
            catch (Exception)
            {
              return 0;
            }
          }

    }

    private string IntToMy(uint x)
    {
      int mod;
      uint rest;
      string tmp = "";
      // Recursion writes the most significant digit first: 35 gives "11" and 34 gives "10".
      rest = x / (uint)34;
      mod = (int)(x % (uint)34);
      if (rest != 0)
      {
        tmp = IntToMy(rest);
      }
      tmp = tmp + wandle(mod);
      return tmp;
    }

    private uint MyToInt(string x)
    {
      uint slask = 0;
      char[] myTemp;
      int counter;
      if (x != "")
      {
        myTemp = x.ToCharArray();
        for (counter = 0; counter < myTemp.Length; counter++)
        {
          try
          {
            // Accumulates in base 34, so "11" gives 1*34+1=35.
            slask = (uint)(slask * 34 + reWandle(myTemp[counter]));
          }
          catch (Exception)
          {
            slask = 0;
          }
        }
      }
      return slask;
    }

    private long myMod(long c, long n)
    {
      if (c < n) return c;
      /* avoud modulo opertor for O_speed */
      return c - (c / n) * n;
    }

    private long CodeOf(long k, long e, uint n)
    {
      long r = 1;

      // Square-and-multiply over the bits of e, from the lowest bit. For 3^5 mod 7: r=3 and k=2,
      // then k=4, then r=12 mod 7=5.
      while (true)
      {
        if ((e % 2) == 1)
        {
          r = myMod(r * k, n);
        }
        if (e <= 1)
        {
          break;
        }
        k = myMod(k * k, n);
        e = e / 2;
      }

      return r;
    }

    public string codiere(string eingabe, uint e, uint n)
    {
      int LengthStarter, counter;
      uint MySinit;
      string MyS = "";
      // Pads an odd-length input with a space so the chars pair up; decodiere later drops one
      // trailing space.
      if ((eingabe.Length % 2) == 1)
      {
        eingabe = eingabe + " ";
      }
      LengthStarter = eingabe.Length / 2;
      char[] splitted = eingabe.ToCharArray();
      for (counter = 0; counter < LengthStarter; counter++)
      {
        // The high char times 256 plus the low char, so "AB" gives 65*256+66=16706.
        MySinit = (uint)(splitted[2 * counter] * 256 + splitted[2 * counter + 1]);
        if (MyS != "")
        {
          MyS = MyS + '-';
        }
        MyS = MyS + IntToMy((uint)CodeOf(MySinit, e, n));
      } /* END of for counter */
      return MyS;
    }

    public string decodiere(string eingabe, uint d, uint n)
    {
      uint MySinit;
      string S = "";
      string[] strSplitted;
      if (eingabe == "")
      {
        return "";
      }
      else
      {
        strSplitted = eingabe.Split('-');
        foreach (string tempStr in strSplitted)
        {
          eingabe = tempStr;
          if (eingabe != "")
          {
            MySinit = (uint)CodeOf((int)MyToInt(eingabe), d, n);
            // Splits the value back into high and low chars, the reverse of the packing in
            // codiere.
            S = S + (char)(MySinit / 256) + (char)(MySinit % 256);
          }
        }
      }
      if (S.EndsWith(" "))
      {
        S = S.Remove(S.Length - 1);
      }
      return S;
    }
  }
}
