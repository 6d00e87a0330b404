namespace JalteTia.IndexServer
{
    using System;
    using System.Collections.Generic;
    using System.IO;

    public class IxDataStream
    {
        #region Protected

        private static String MAGIC = "IXDATASTREAM---1";
        private static int END_OBJECT_MARKER = 0x33333333;

        public static String MAX_STREAM_VERSION = "999.999.999.999";

        public static long makeLongVersion(String ver)
        {
            long longVersion = 0;
            String[] verTable = ver.Split('.');
            foreach (String verStr in verTable)
            {
                long newVer = Convert.ToInt64(verStr);
                longVersion *= 1000;
                longVersion += newVer;
            }
            return longVersion;
        }

        #endregion

        #region Serialize

        public class Serialize
        {
            public virtual Object createObject()
            {
                return null;
            }
            public virtual Object createArray(int size)
            {
                return null;
            }
            public virtual void read(Input strm, Object obj)
            {
            }
            public virtual void write(Output strm, Object obj)
            {
            }
        }
        #endregion

        #region Method
        public class Method : Serialize
        {
            public virtual String getInterfaceName()
            {
                return "";
            }
            public virtual void execute(Object targetInterface)
            {
            }
        }
        #endregion
        #region Registry

        public interface Registry
        {
            void registerClass(String name, Type clazz, String arrayName, Type arrayClazz, Serialize objSER);
            Serialize getRegisteredSER(String name);
            String getRegisteredName(Type clazz);
        }
        public class RegistryList : Registry
        {
            List<Registry> list = new List<Registry>();
            public void add(Registry reg)
            {
                list.Add(reg);
            }
            #region Registry

            public void registerClass(String name, Type clazz, String arrayName, Type arrayClazz, Serialize objSER)
            {
                throw new NotSupportedException();
            }

            public Serialize getRegisteredSER(String name)
            {
                foreach (Registry e in list)
                {
                    Serialize ser = (Serialize)e.getRegisteredSER(name);
                    if (ser != null)
                    {
                        return ser;
                    }
                }
                return null;
            }

            public String getRegisteredName(Type clazz)
            {
                foreach (Registry e in list)
                {
                    String rn = e.getRegisteredName(clazz);
                    if (rn != null)
                    {
                        return rn;
                    }
                }
                return null;
            }

            #endregion

        }
        public class RegistryImpl : Registry
        {
            private Dictionary<String, Type> mapClasses = new Dictionary<String, Type>();
            private Dictionary<Type, String> mapNames = new Dictionary<Type, String>();
            private Dictionary<String, Serialize> mapSER = new Dictionary<String, Serialize>();

            public void registerClass(String name, Type clazz, String arrayName, Type arrayClazz, Serialize objSER)
            {
                mapClasses[name] = clazz;
                mapClasses[arrayName] = arrayClazz;
                mapSER[name] = objSER;
                mapSER[arrayName] = objSER;
                mapNames[clazz] = name;
                mapNames[arrayClazz] = arrayName;
            }

            public Serialize getRegisteredSER(String name)
            {
                Serialize intfObj = null;
                mapSER.TryGetValue(name, out intfObj);
                return intfObj;
            }

            public String getRegisteredName(Type clazz)
            {
                String name = null;
                mapNames.TryGetValue(clazz, out name);
                return name;
            }
        }
        #endregion

        #region Input

        public class Input : DataInputStream
        {
            protected Registry reg;
            protected Dictionary<int, Object> mapObjs = new Dictionary<int, Object>();
            public String version;
            public long longVersion;

            public Input(Stream strm, Registry reg, String maxVersion) : base(strm)
            {
                init(reg, maxVersion);
            }
            protected void init(Registry reg, String maxVersion)
            {
                this.reg = reg;
                Byte[] magic = new Byte[MAGIC.Length];
                read(magic);
                char[] _buffer = new char[magic.Length];
                for (int i = 0; i < magic.Length; i++)
                {
                    _buffer[i] = (char)(magic[i] & 0xFF);
                }
                String magicStr = new String(_buffer);
                if (!(magicStr.Equals(MAGIC)))
                {
                    throw new IOException("Stream format error");
                }
                String _version = readString();
                if (_version.CompareTo(maxVersion) > 0)
                {
                    throw new IOException("Stream version error, expected<=" + maxVersion + ", read=" + _version);
                }
                this.version = _version;
                this.longVersion = IxDataStream.makeLongVersion(this.version);
            }

            public Object readObject()
            {
                return readObject(null);
            }
            public Object readObject(String className)
            {
                Object obj = null;
                int ref1 = readInt();
                if (ref1 > 0)
                {
                    try
                    {
                        if (className == null)
                        {
                            className = readUTF();
                        }
                        Serialize ser = reg.getRegisteredSER(className);
                        if (ser == null) throw new IOException("Unknown class name " + className);
                        obj = ser.createObject();
                        mapObjs[ref1] = obj;
                        ser.read(this, obj);
                        int end_marker = readInt();
                        if (end_marker != END_OBJECT_MARKER)
                        {
                            throw new IOException("Error in deserialization of class " + className + ", wrong object size.");
                        }
                    }
                    catch (Exception ex)
                    {
                        throw new IOException("Error in deserialization of class " + className + ": " + ex);
                    }
                }
                else if (ref1 < 0)
                {
                    obj = mapObjs[-ref1];
                    if (obj == null)
                    {
                        throw new IOException("Interal serialization error, no serialized object for id=" + ref1);
                    }
                }
                return obj;
            }
            private static int checkArrayLength(int len)
            {
                if (len < 0)
                {
                    throw new IOException("Invalid array length " + len);
                }
                return len;
            }
            private T[] readElements<T>(int len, Func<T> readElement)
            {
                checkArrayLength(len);
                List<T> list = new List<T>(Math.Min(len, 1024));
                for (int i = 0; i < len; i++)
                {
                    list.Add(readElement());
                }
                return list.ToArray();
            }
            private byte[] readBytes(int len)
            {
                checkArrayLength(len);
                byte[] chunk = new byte[Math.Min(len, 8192)];
                using (MemoryStream ms = new MemoryStream(chunk.Length))
                {
                    int remaining = len;
                    while (remaining > 0)
                    {
                        int n = Math.Min(remaining, chunk.Length);
                        readFully(chunk, 0, n);
                        ms.Write(chunk, 0, n);
                        remaining -= n;
                    }
                    return ms.ToArray();
                }
            }
            public int[] readArrayInt()
            {
                int[] val = null;
                int ref1 = readInt();
                if (ref1 > 0)
                {
                    int len = readInt();
                    val = readElements<int>(len, readInt);
                    mapObjs[ref1] = val;
                }
                else if (ref1 < 0)
                {
                    val = (int[])mapObjs[-ref1];
                    if (val == null)
                    {
                        throw new IOException("Interal serialization error, no serialized object for id=" + ref1);
                    }
                }
                return val;
            }
            public byte[] readArrayByte()
            {
                byte[] val = null;
                int ref1 = readInt();
                if (ref1 > 0)
                {
                    int len = readInt();
                    val = readBytes(len);
                    mapObjs[ref1] = val;
                }
                else if (ref1 < 0)
                {
                    val = (byte[])mapObjs[-ref1];
                    if (val == null)
                    {
                        throw new IOException("Interal serialization error, no serialized object for id=" + ref1);
                    }
                }
                return val;
            }
            public short[] readArrayShort()
            {
                short[] val = null;
                int ref1 = readInt();
                if (ref1 > 0)
                {
                    int len = readInt();
                    val = readElements<short>(len, readShort);
                    mapObjs[ref1] = val;
                }
                else if (ref1 < 0)
                {
                    val = (short[])mapObjs[-ref1];
                    if (val == null)
                    {
                        throw new IOException("Interal serialization error, no serialized object for id=" + ref1);
                    }
                }
                return val;
            }
            public long[] readArrayLong()
            {
                long[] val = null;
                int ref1 = readInt();
                if (ref1 > 0)
                {
                    int len = readInt();
                    val = readElements<long>(len, readLong);
                    mapObjs[ref1] = val;
                }
                else if (ref1 < 0)
                {
                    val = (long[])mapObjs[-ref1];
                    if (val == null)
                    {
                        throw new IOException("Interal serialization error, no serialized object for id=" + ref1);
                    }
                }
                return val;
            }
            public double[] readArrayDouble()
            {
                double[] val = null;
                int ref1 = readInt();
                if (ref1 > 0)
                {
                    int len = readInt();
                    val = readElements<double>(len, () => readDouble());
                    mapObjs[ref1] = val;
                }
                else if (ref1 < 0)
                {
                    val = (double[])mapObjs[-ref1];
                    if (val == null)
                    {
                        throw new IOException("Interal serialization error, no serialized object for id=" + ref1);
                    }
                }
                return val;
            }
            public bool[] readArrayBoolean()
            {
                bool[] val = null;
                int ref1 = readInt();
                if (ref1 > 0)
                {
                    int len = readInt();
                    val = readElements<bool>(len, readBoolean);
                    mapObjs[ref1] = val;
                }
                else if (ref1 < 0)
                {
                    val = (bool[])mapObjs[-ref1];
                    if (val == null)
                    {
                        throw new IOException("Interal serialization error, no serialized object for id=" + ref1);
                    }
                }
                return val;
            }
            public DateTime[] readArrayDate()
            {
                DateTime[] val = null;
                int ref1 = readInt();
                if (ref1 > 0)
                {
                    int len = readInt();
                    val = readElements<DateTime>(len, () => (DateTime)readObject());
                    mapObjs[ref1] = val;
                }
                else if (ref1 < 0)
                {
                    val = (DateTime[])mapObjs[-ref1];
                    if (val == null)
                    {
                        throw new IOException("Interal serialization error, no serialized object for id=" + ref1);
                    }
                }
                return val;
            }
            public String[] readArrayString()
            {
                String[] val = null;
                int ref1 = readInt();
                if (ref1 > 0)
                {
                    int len = readInt();
                    val = readElements<String>(len, readString);
                    mapObjs[ref1] = val;
                }
                else if (ref1 < 0)
                {
                    val = (String[])mapObjs[-ref1];
                    if (val == null)
                    {
                        throw new IOException("Interal serialization error, no serialized object for id=" + ref1);
                    }
                }
                return val;
            }
            public Object readArrayObject()
            {
                Object val = null;
                String cname = "";
                int ref1 = readInt();
                if (ref1 > 0)
                {
                    cname = readUTF();
                    Serialize ser = reg.getRegisteredSER(cname);
                    if (ser == null) throw new IOException("Unknown class name " + cname);
                    int len = checkArrayLength(readInt());
                    val = ser.createArray(len);
                    mapObjs[ref1] = val;
                    if (len != 0)
                    {
                        Object[] _val = (Object[])(val);
                        bool nameFlag = readBoolean();
                        String clazz = null;
                        if (nameFlag)
                        {
                            clazz = readUTF();
                        }
                        for (int i = 0; i < len; i++)
                        {
                            _val[i] = readObject(clazz);
                        }
                    }
                }
                else if (ref1 < 0)
                {
                    val = mapObjs[-ref1];
                    if (val == null)
                    {
                        throw new IOException("Interal serialization error, no serialized object for id=" + ref1);
                    }
                }
                return val;
            }
        }

        #endregion

        #region Output

        public class Output : DataOutputStream
        {
            protected Registry reg;
            protected Dictionary<IxDataStream.Output.MapKey, int> mapObjs = new Dictionary<IxDataStream.Output.MapKey, int>();
            protected class MapKey
            {
                Object obj;
                public MapKey(Object o)
                {
                    obj = o;
                }
                public override int GetHashCode()
                {
                    int code = obj.GetHashCode();
                    return code;
                }
                public override bool Equals(Object o)
                {
                    Object oo = ((MapKey)o).obj;
                    return oo == obj;
                }
            }
            public String version;
            public long longVersion;

            public Output(Stream strm, Registry reg, String minVersion) : base(strm)
            {
                init(reg, minVersion);
            }
            private void init(Registry reg, String minVersion)
            {
                this.reg = reg;
                this.version = minVersion;
                Byte[] magic = new Byte[MAGIC.Length];
                for (int i = 0; i < magic.Length; i++)
                {
                    int uch = MAGIC[i];
                    magic[i] = (Byte)(uch & 0xFF);
                }
                write(magic);
                writeString(this.version);
                this.longVersion = IxDataStream.makeLongVersion(this.version);
            }
            private bool writeObjectRef(Object obj)
            {
                if (obj != null)
                {
                    MapKey key = new MapKey(obj);
                    if (mapObjs.ContainsKey(key) == false)
                    {
                        int ref_ = mapObjs.Count + 1;
                        mapObjs[key] = ref_;
                        writeInt(ref_);
                        return false;
                    }
                    else
                    {
                        int ref_ = mapObjs[key];
                        writeInt(-ref_);
                        return true;
                    }
                }
                else
                {
                    writeInt(0);
                    return true;
                }
            }
            public void writeObject(Object obj)
            {
                writeObject(obj, null);
            }
            public void writeObject(Object obj, String className)
            {
                if (writeObjectRef(obj))
                {
                    return;
                }
                if (className == null)
                {
                    className = reg.getRegisteredName(obj.GetType());
                    if (className == null)
                    {
                        throw new IOException("Unknown class " + obj.GetType());
                    }
                    writeUTF(className);
                }
                Serialize ser = reg.getRegisteredSER(className);
                ser.write(this, obj);
                writeInt(END_OBJECT_MARKER);
            }
            public void writeArrayByte(Byte[] arr)
            {
                if (writeObjectRef(arr))
                {
                    return;
                }
                writeInt(arr.Length);
                write(arr);
            }
            public void writeArrayShort(Int16[] arr)
            {
                if (writeObjectRef(arr))
                {
                    return;
                }
                writeInt(arr.Length);
                for (int i = 0; i < arr.Length; i++)
                {
                    writeShort((short)arr[i]);
                }
            }
            public void writeArrayInt(Int32[] arr)
            {
                if (writeObjectRef(arr))
                {
                    return;
                }
                writeInt(arr.Length);
                for (int i = 0; i < arr.Length; i++)
                {
                    writeInt(arr[i]);
                }
            }
            public void writeArrayDouble(Double[] arr)
            {
                if (writeObjectRef(arr))
                {
                    return;
                }
                writeInt(arr.Length);
                for (int i = 0; i < arr.Length; i++)
                {
                    writeDouble(arr[i]);
                }
            }
            public void writeArrayLong(Int64[] arr)
            {
                if (writeObjectRef(arr))
                {
                    return;
                }
                writeInt(arr.Length);
                for (int i = 0; i < arr.Length; i++)
                {
                    writeLong(arr[i]);
                }
            }
            public void writeArrayBoolean(Boolean[] arr)
            {
                if (writeObjectRef(arr))
                {
                    return;
                }
                writeInt(arr.Length);
                for (int i = 0; i < arr.Length; i++)
                {
                    writeBoolean(arr[i]);
                }
            }
            public void writeArrayString(String[] arr)
            {
                if (writeObjectRef(arr))
                {
                    return;
                }
                writeInt(arr.Length);
                for (int i = 0; i < arr.Length; i++)
                {
                    writeString(arr[i]);
                }
            }
            public void writeArrayDate(DateTime[] arr)
            {
                if (writeObjectRef(arr))
                {
                    return;
                }
                writeInt(arr.Length);
                for (int i = 0; i < arr.Length; i++)
                {
                    writeObject(arr[i]);
                }
            }
            public void writeArrayObject(Object[] arr)
            {
                if (writeObjectRef(arr))
                {
                    return;
                }
                String className = reg.getRegisteredName(arr.GetType());
                if (className == null)
                {
                    throw new IOException("Unknown class " + arr.GetType());
                }
                writeUTF(className);
                writeInt(arr.Length);
                if (arr.Length != 0)
                {
                    bool same = true;
                    String name = null;
                    for (int i = 0; same && i < arr.Length; i++)
                    {
                        if (arr[i] != null)
                        {
                            if (name != null)
                            {
                                same = reg.getRegisteredName(arr[i].GetType()).Equals(name);
                            }
                            else
                            {
                                name = reg.getRegisteredName(arr[i].GetType());
                            }
                        }
                    }
                    same &= (name != null);
                    writeBoolean(same);
                    if (same)
                    {
                        writeUTF(name);
                    }
                    else
                    {
                        name = null;
                    }
                    for (int i = 0; i < arr.Length; i++)
                    {
                        writeObject(arr[i], name);
                    }
                }
            }
        }

        #endregion
    }

    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeWorkFlowNodeMatrixC : IxDataStream.Serialize
    {
        public override Object createObject()
        {
            return new WorkFlowNodeMatrixC();
        }
        public override Object createArray(int size)
        {
            return new WorkFlowNodeMatrixC[size];
        }
        public override void read(IxDataStream.Input strm, Object obj)
        {
            WorkFlowNodeMatrixC tobj = (WorkFlowNodeMatrixC)obj;
        }
        public override void write(IxDataStream.Output strm, Object obj)
        {
            WorkFlowNodeMatrixC tobj = (WorkFlowNodeMatrixC)obj;
        }
    }

    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeWFVersionC : IxDataStream.Serialize
    {
        public override Object createObject()
        {
            return new WFVersionC();
        }
        public override Object createArray(int size)
        {
            return new WFVersionC[size];
        }
        public override void read(IxDataStream.Input strm, Object obj)
        {
            WFVersionC tobj = (WFVersionC)obj;
            tobj.lnComment = strm.readInt();
            if (strm.longVersion >= 7000000018)
            {
                tobj.lnVersion = strm.readInt();
            }
        }
        public override void write(IxDataStream.Output strm, Object obj)
        {
            WFVersionC tobj = (WFVersionC)obj;
            strm.writeInt(tobj.lnComment);
            if (strm.longVersion >= 7000000018)
            {
                strm.writeInt(tobj.lnVersion);
            }
        }
    }

    class IxDataStreamSerializeValueClass : IxDataStream.Serialize
    {
        public override Object createObject()
        {
            throw new IOException("IxDataStreamSerializeValueClass.createObject must not be called directly.");
        }
        public override Object createArray(int size)
        {
            throw new IOException("IxDataStreamSerializeValueClass.createArray must not be called directly.");
        }
        public override void read(IxDataStream.Input strm, Object obj)
        {
            ValueClass tobj = (ValueClass)obj;
            tobj.changedMembers = -1;
            if (strm.longVersion >= 7000000030)
            {
                tobj.changedMembers = strm.readLong();
            }
        }
        public override void write(IxDataStream.Output strm, Object obj)
        {
            ValueClass tobj = (ValueClass)obj;
            if (strm.longVersion >= 7000000030)
            {
                strm.writeLong(tobj.changedMembers);
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeWFDiagramZ : IxDataStreamSerializeValueClass
    {
        public override Object createObject()
        {
            return new WFDiagramZ();
        }
        public override Object createArray(int size)
        {
            return new WFDiagramZ[size];
        }
        public override void read(IxDataStream.Input strm, Object obj)
        {
            base.read(strm, obj);
            WFDiagramZ tobj = (WFDiagramZ)obj;
            tobj.bset = strm.readLong();
        }
        public override void write(IxDataStream.Output strm, Object obj)
        {
            base.write(strm, obj);
            WFDiagramZ tobj = (WFDiagramZ)obj;
            strm.writeLong(tobj.bset);
        }
    }

    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeUserName : IxDataStreamSerializeValueClass
    {
        public override Object createObject()
        {
            return new UserName();
        }
        public override Object createArray(int size)
        {
            return new UserName[size];
        }
        public override void read(IxDataStream.Input strm, Object obj)
        {
            base.read(strm, obj);
            UserName tobj = (UserName)obj;
            if (strm.longVersion >= 7000000020)
            {
                tobj.flags = strm.readInt();
            }
            if (strm.longVersion >= 8000000006)
            {
                tobj.flags2 = strm.readInt();
            }
            tobj.id = strm.readInt();
            tobj.name = strm.readString();
            tobj.type = strm.readInt();
        }
        public override void write(IxDataStream.Output strm, Object obj)
        {
            base.write(strm, obj);
            UserName tobj = (UserName)obj;
            if (strm.longVersion >= 7000000020)
            {
                strm.writeInt(tobj.flags);
            }
            if (strm.longVersion >= 8000000006)
            {
                strm.writeInt(tobj.flags2);
            }
            strm.writeInt(tobj.id);
            strm.writeString(tobj.name);
            strm.writeInt(tobj.type);
        }
    }
}
