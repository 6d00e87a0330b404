using System;
using System.IO;
using System.CodeDom.Compiler;
namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    public class DataInputStream
    {
        #region Protected Consts

        private const int PREFIX_STRING_NULL = 0;
        private const int PREFIX_STRING_EMPTY = 1;
        private const int PREFIX_STRING_SPLITTED = 2;
        private const int PREFIX_STRING_ONE = 3;

        #endregion

        Stream strm;
        byte[] readBuffer = new byte[8];
        byte[] bytearr = new byte[80];
        char[] chararr = new char[80];

        public DataInputStream(Stream strm)
        {
            this.strm = strm;
        }
        public void readFully(byte[] b, int offs, int len)
        {
            int read = 0;
            while (read < len)
            {
                int _read = strm.Read(b, offs + read, len - read);
                if (_read <= 0)
                {
                    throw new IOException();
                }
                read += _read;
            }
        }
        public void read(byte[] buf)
        {
            readFully(buf, 0, buf.Length);
        }
        public bool readBoolean()
        {
            int ch = strm.ReadByte();
            return (ch != 0);
        }        
        public int readInt()
        {
            readFully(readBuffer, 0, 4);
            return ((readBuffer[0] << 24) + ((readBuffer[1] & 255) << 16)
                 + ((readBuffer[2] & 255) << 8) + ((readBuffer[3] & 255) << 0));
        }
        public short readShort()
        {
            readFully(readBuffer, 0, 2);
            return (short)((readBuffer[0] << 8) + ((readBuffer[1] & 255) << 0));
        }
        public long readLong()
        {
            readFully(readBuffer, 0, 8);
            return ((long)readBuffer[0] << 56) +
                    ((long)(readBuffer[1] & 255) << 48) +
                    ((long)(readBuffer[2] & 255) << 40) +
                    ((long)(readBuffer[3] & 255) << 32) +
                    ((long)(readBuffer[4] & 255) << 24) +
                    ((long)(readBuffer[5] & 255) << 16) +
                    ((long)(readBuffer[6] & 255) << 8) +
                    ((long)(readBuffer[7] & 255));
        }
        public int readUnsignedShort()
        {
            readFully(readBuffer, 0, 2);
            int ch1 = readBuffer[0];
            int ch2 = readBuffer[1];
            if ((ch1 | ch2) < 0)
            {
                throw new IOException();
            }
            return ((ch1 << 8) + (ch2 << 0));
        }
        public Byte readByte()
        {
            return (Byte)strm.ReadByte();
        }
        public Double readDouble()
        {
            long l = readLong();
            return BitConverter.Int64BitsToDouble(l);
        }
        public DateTime readDate()
        {
            String date = readString();
            if (date == null || date.Length == 0)
            {
                return new DateTime(0);
            }
            date = date.Replace(" ", "");
            date = date.Replace(".", "");
            date = date.Replace("-", "");
            date = date.Replace(":", "");
            int year = (date.Length >= 4) ? Convert.ToInt32(date.Substring(0, 4)) : 0;
            int month = (date.Length >= 6) ? Convert.ToInt32(date.Substring(4, 2)) : 0;
            int day = (date.Length >= 8) ? Convert.ToInt32(date.Substring(6, 2)) : 0;
            int hour = (date.Length >= 10) ? Convert.ToInt32(date.Substring(8, 2)) : 0;
            int min = (date.Length >= 12) ? Convert.ToInt32(date.Substring(10, 2)) : 0;
            int sec = (date.Length >= 14) ? Convert.ToInt32(date.Substring(12, 2)) : 0;
            int milli = (date.Length >= 17) ? Convert.ToInt32(date.Substring(14, 3)) : 0;
            DateTime dt = new DateTime(year, month, day, hour, min, sec, milli);
            return dt;
        }
        public String readString()
        {
            int type = readByte() & 255;
            if (type == PREFIX_STRING_NULL)
            {
                return null;
            }
            if (type == PREFIX_STRING_EMPTY)
            {
                return "";
            }
            String result = "";
            while (type == PREFIX_STRING_SPLITTED)
            {
                result += readUTF();
                type = readByte() & 255;
            }
            result += readUTF();
            return result;
        }
        public String readUTF()
        {
            int utflen = readUnsignedShort();
            if (utflen > bytearr.Length)
            {
                bytearr = new byte[utflen * 2];
                chararr = new char[utflen * 2];
            }
            int c, char2, char3;
            int count = 0;
            int chararrCount = 0;
            readFully(bytearr, 0, utflen);
            while (count < utflen)
            {
                c = (int)bytearr[count] & 0xff;
                if (c > 127)
                {
                    break;
                }
                count++;
                chararr[chararrCount++] = (char)c;
            }
            while (count < utflen)
            {
                c = (int)bytearr[count] & 0xff;
                switch (c >> 4)
                {
                    case 0:
                    case 1:
                    case 2:
                    case 3:
                    case 4:
                    case 5:
                    case 6:
                    case 7:
                        /* 0xxxxxxx*/
                        count++;
                        chararr[chararrCount++] = (char)c;
                        break;
                    case 12:
                    case 13:
                        /* 110x xxxx   10xx xxxx*/
                        count += 2;
                        if (count > utflen)
                            throw new IOException("UTF exception: malformed input: partial character at end");
                        char2 = (int)bytearr[count - 1];
                        if ((char2 & 0xC0) != 0x80)
                            throw new IOException("UTF exception: malformed input around byte " + count);
                        chararr[chararrCount++] = (char)(((c & 0x1F) << 6) |
                                        (char2 & 0x3F));
                        break;
                    case 14:
                        /* 1110 xxxx  10xx xxxx  10xx xxxx*/
                        count += 3;
                        if (count > utflen)
                            throw new IOException("UTF exception: malformed input: partial character at end");
                        char2 = (int)bytearr[count - 2];
                        char3 = (int)bytearr[count - 1];
                        if (((char2 & 0xC0) != 0x80) || ((char3 & 0xC0) != 0x80))
                            throw new IOException("UTF exception: malformed input around byte " + (count - 1));
                        chararr[chararrCount++] = (char)(((c & 0x0F) << 12) |
                                        ((char2 & 0x3F) << 6) |
                                        ((char3 & 0x3F) << 0));
                        break;
                    default:
                        /* 10xx xxxx,  1111 xxxx */
                        throw new IOException("UTF exception: malformed input around byte " + count);
                }
            }
            return new String(chararr, 0, chararrCount);
        }
        public virtual void Close()
        {
        }
    }
}
