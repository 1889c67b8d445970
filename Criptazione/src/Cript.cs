/*
 * Encrypts one 8-byte block with the XTEA cipher over 32 cycles, returning the result in a buffer
 * the instance reuses.
 */
using System;

namespace Criptazione
{
    public class Cript
    {
        /// <summary>
        /// Every call returns this same array, so each call overwrites the bytes an earlier call
        /// returned.
        /// </summary>
        byte[] output = new byte[8];

        /// <summary>
        /// inp needs at least 8 bytes, and k 16: four little-endian 32-bit key words.
        /// </summary>
        public byte[] Cripta(byte[] inp, byte[] k)
        {
            UInt32 a, b;
            int n = 32;
            UInt32 sum = 0;

            UInt32 delta = 0x9e3779b9;
            // Only the first 8 bytes of inp are read.
            a = BitConverter.ToUInt32(inp, 0);
            b = BitConverter.ToUInt32(inp, 4);
            while (n-- > 0)
            {
                a += (((b << 4) ^ (b >> 5)) + b) ^ (sum + BitConverter.ToUInt32(k, (int)(sum & 3) * 4));
                sum += delta;
                // After sum advances, bits 11-12 choose the key word; for example, the first
                // cycle's sum 0x9e3779b9 selects word 3.
                b += (((a << 4) ^ (a >> 5)) + a) ^ (sum + BitConverter.ToUInt32(k, (int)((sum >> 11) & 3) * 4));

            }
            BitConverter.GetBytes(a).CopyTo(output, 0);
            BitConverter.GetBytes(b).CopyTo(output, 4);

            return output;
        }
    }
}
