using System;
using System.IO;
using System.CodeDom.Compiler;
namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    public class DataOutputStream
    {
        #region Private Consts

        private const int PREFIX_STRING_NULL = 0;
        private const int PREFIX_STRING_EMPTY = 1;
        private const int PREFIX_STRING_SPLITTED = 2;
        private const int PREFIX_STRING_ONE = 3;

        #endregion

        Stream strm;
        byte[] writeBuffer = new byte[8];
        int written;
        byte[] bytearr = null;  // used in writeUTF

        public DataOutputStream(Stream strm)
        {
            this.strm = strm;
        }
        private void incCount(int value)
        {
            int temp = written + value;
            if (temp < 0)
            {
                temp = int.MaxValue;
            }
            written = temp;
        }
        public void write(int b)
        {
            strm.WriteByte((Byte)b);
            incCount(1);
        }
        public void write(byte[] b, int offs, int len)
        {
            strm.Write(b, offs, len);
            incCount(len);
        }
        public void write(Byte[] b)
        {
            write(b, 0, b.Length);
        }        
        public void writeBoolean(bool b)
        {
            int ib = (b?1:0);
            strm.WriteByte((Byte)ib);
            incCount(1);
        }
        public void writeByte(int b)
        {
            write(b);
        }
        public void writeShort(int v)
        {
            strm.WriteByte((Byte)((v >> 8) & 0xFF));
            strm.WriteByte((Byte)((v >> 0) & 0xFF));
            incCount(2);
        }
        public void writeInt(int v)
        {
            strm.WriteByte((Byte)((v >> 24) & 0xFF));
            strm.WriteByte((Byte)((v >> 16) & 0xFF));
            strm.WriteByte((Byte)((v >> 8) & 0xFF));
            strm.WriteByte((Byte)((v >> 0) & 0xFF));
            incCount(4);
        }
        public void writeLong(long v)
        {
            writeBuffer[0] = (Byte)(v >> 56);
            writeBuffer[1] = (Byte)(v >> 48);
            writeBuffer[2] = (Byte)(v >> 40);
            writeBuffer[3] = (Byte)(v >> 32);
            writeBuffer[4] = (Byte)(v >> 24);
            writeBuffer[5] = (Byte)(v >> 16);
            writeBuffer[6] = (Byte)(v >> 8);
            writeBuffer[7] = (Byte)(v >> 0);
            strm.Write(writeBuffer, 0, 8);
            incCount(8);
        }
        public void writeDouble(Double d)
        {
            long l = BitConverter.DoubleToInt64Bits(d);
            writeLong(l);
        }
        public void writeDate(DateTime dt)
        {
            String sdate = "";
            if (dt.Ticks != 0)
            {
                sdate = dt.ToString("yyyyMMddHHmmssfff");
            }
            writeString(sdate);
        }
        public void writeString(String str)
        {
            if (str == null)
            {
                writeByte(PREFIX_STRING_NULL);
                return;
            }
            if (str.Length == 0)
            {
                writeByte(PREFIX_STRING_EMPTY);
            }
            const int SPLIT_COUNT = 16384;
            for (int splitStart = 0; splitStart < str.Length; splitStart += SPLIT_COUNT)
            {
                int splitEnd = splitStart + SPLIT_COUNT;
                if (splitEnd >= str.Length)
                {
                    splitEnd = str.Length;
                    writeByte(PREFIX_STRING_ONE);
                }
                else
                {
                    writeByte(PREFIX_STRING_SPLITTED);
                }
                writeUTF(str.Substring(splitStart, splitEnd - splitStart));
            }
        }
        public int writeUTF(String str)
        {
            int strlen = str.Length;
            int utflen = 0;
            int c, count = 0;
            for (int i = 0; i < strlen; i++)
            {
                c = (int)str[i] & 0xffff;
                if ((c >= 0x0001) && (c <= 0x007F))
                {
                    utflen++;
                }
                else if (c > 0x07FF)
                {
                    utflen += 3;
                }
                else
                {
                    utflen += 2;
                }
            }
            if (utflen > 65535)
                throw new IOException("UTFDataFormatException: encoded string too long: " + utflen + " bytes");
            if ((bytearr == null) || (bytearr.Length < (utflen + 2)))
            {
                bytearr = new byte[(utflen * 2) + 2];
            }
            bytearr[count++] = (byte)((utflen >> 8) & 0xFF);
            bytearr[count++] = (byte)((utflen >> 0) & 0xFF);

            int j = 0;
            for (j = 0; j < strlen; j++)
            {
                c = (int)str[j];
                if (!((c >= 0x0001) && (c <= 0x007F)))
                    break;
                bytearr[count++] = (byte)c;
            }
            for (; j < strlen; j++)
            {
                c = (int)str[j];
                if ((c >= 0x0001) && (c <= 0x007F))
                {
                    bytearr[count++] = (byte)c;
                }
                else if (c > 0x07FF)
                {
                    bytearr[count++] = (byte)(0xE0 | ((c >> 12) & 0x0F));
                    bytearr[count++] = (byte)(0x80 | ((c >> 6) & 0x3F));
                    bytearr[count++] = (byte)(0x80 | ((c >> 0) & 0x3F));
                }
                else
                {
                    bytearr[count++] = (byte)(0xC0 | ((c >> 6) & 0x1F));
                    bytearr[count++] = (byte)(0x80 | ((c >> 0) & 0x3F));
                }
            }
            write(bytearr, 0, utflen + 2);
            return utflen + 2;
        }
        public virtual void Close()
        {
        }
    }
}
