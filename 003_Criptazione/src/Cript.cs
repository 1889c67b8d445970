using System;
using System.Collections.Generic;
using System.Text;

namespace Criptazione
{
    public class Cript
    {
        /// <summary>
        /// Shared by every call, so each result overwrites the previously returned array.
        /// </summary>
        byte[] output = new byte[8];

        public Cript()
        { }

        /// <summary>
        /// inp needs at least 8 bytes, and k at least 4, since only k[0] to k[3] are read.
        /// </summary>
        public byte[] Cripta(byte[] inp, byte[] k)
        {
            UInt32 a, b;
            int n = 32;
            UInt32 sum = 0;

            UInt32 delta = 0x9e3779b9;
            a = BitConverter.ToUInt32(inp, 0);
            b = BitConverter.ToUInt32(inp, 4);
            while (n-- > 0)
            {
                a += (((b << 4) ^ (b >> 5)) + b) ^ (sum + k[sum & 3]);
                sum += delta;
                b += (((a << 4) ^ (a >> 5)) + a) ^ (sum + k[(sum >> 11) & 3]);

            }
            BitConverter.GetBytes(a).CopyTo(output, 0);
            BitConverter.GetBytes(b).CopyTo(output, 4);

            return output;
        }
    }
}
