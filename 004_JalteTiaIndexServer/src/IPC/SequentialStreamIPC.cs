/*
 * Adapts a .NET Stream to the ISequentialStream callback shape. Bytes are copied between unmanaged
 * memory at pv and the wrapped stream in chunks, through one 64 KiB buffer that both directions
 * reuse.
 */
using System;
using System.Linq;
using System.IO;
using System.Runtime.InteropServices;

namespace JalteTia.IndexServer.IPC
{
    class SequentialStreamIPC : ISequentialStream
    {
        Stream strm;
        /// <summary>
        /// Read and Write both overwrite this scratch buffer, which is allocated once per wrapper.
        /// </summary>
        byte[] hbuf;

        public SequentialStreamIPC(Stream strm)
        {
            this.strm = strm;
            hbuf = new byte[65536];
        }

        unsafe public void Read([Out] byte* pv, [In] uint cb, [In, Out] ref uint cbRead)
        {
            UnmanagedMemoryStream dst = new UnmanagedMemoryStream(pv, cb, cb, FileAccess.Write);
            int r = 0;
            int sum = 0;
            // Each pass asks for at most the space still left at pv. For example, cb = 100000
            // reads 65536 and then 34464. A zero return at end of stream ends the loop early, and
            // cbRead then reports the smaller count.
            while ((r = strm.Read(hbuf, 0, System.Math.Min(hbuf.Length, (int)cb - sum))) > 0)
            {
                dst.Write(hbuf, 0, r);
                sum += r;
                if (sum >= cb)
                    break;
            }
            cbRead = (uint)sum;
        }

        unsafe public void Write([In] byte* pv, [In] uint cb, [In, Out] ref uint cbRead)
        {
            UnmanagedMemoryStream src = new UnmanagedMemoryStream(pv, cb, cb, FileAccess.Read);
            int r = 0;
            int sum = 0;
            // src is bounded to cb bytes, so its Read returns 0 once everything is copied. cbRead
            // reports the count written to strm.
            while ((r = src.Read(hbuf, 0, System.Math.Min(hbuf.Length, (int)cb))) > 0)
            {
                strm.Write(hbuf, 0, r);
                sum += r;
                if (sum >= cb)
                    break;
            }
            cbRead = (uint)sum;
        }
    }
}
