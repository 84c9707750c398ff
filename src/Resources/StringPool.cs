/*
 * Loads a byte table once from an embedded assembly resource and serves strings from it by byte
 * offset. Each entry is a length prefix followed by UTF-16 little-endian text bytes, which
 * ReadString decodes and interns.
 */
#pragma warning disable 1591

namespace Resources
{
    internal class StringPool {

        internal static readonly byte[] StringBytes;

        static StringPool()
        {
            if ((StringPool.StringBytes == null))
            {
                // The resource name is kept as Base64 and decoded at run time.
                string ResourceName = global::System.Text.Encoding.UTF8.GetString(global::System.Convert.FromBase64String("TGl2ZVVwZGF0ZSQ="));
                global::System.IO.Stream MemoryStream = global::System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ResourceName);
                // The returned array is shared by every later ReadString call.
                StringPool.StringBytes = ByteStreamReader.c99b8f388fe6550976783ecd87f404cde(97L, MemoryStream);
            }
        }

        public StringPool()
        {
        }

        /// <summary>
        /// The offset must point at a length prefix, and reading past the array end throws.
        /// </summary>
        internal static string ReadString(int offset)
        {
            int c = 0;
            // High bit clear means a one-byte length from 0 to 127.
            if (((StringPool.StringBytes[offset] & 128) 
                        == 0))
            {
                c = StringPool.StringBytes[offset];
                offset = (offset + 1);
            }
            else
            {
                if (((StringPool.StringBytes[offset] & 64) 
                            == 0))
                {
                    // Prefix bits 10 give a 14-bit length over two bytes; for example, 0x81 0x04
                    // gives 260 bytes, which is 130 characters.
                    c = ((StringPool.StringBytes[offset] & 127) 
                                << 8);
                    c = (c 
                                | StringPool.StringBytes[(offset + 1)]);
                    offset = (offset + 2);
                }
                else
                {
                    // Prefix bits 11 give a 30-bit length over four bytes.
                    c = ((StringPool.StringBytes[offset] & 63) 
                                << 24);
                    c = (c 
                                | (StringPool.StringBytes[(offset + 1)] 
                                    << 16));
                    c = (c 
                                | (StringPool.StringBytes[(offset + 2)] 
                                    << 8));
                    c = (c 
                                | StringPool.StringBytes[(offset + 3)]);
                    offset = (offset + 4);
                }
            }
            // A zero length returns the empty string without reading any text bytes.
            if ((c < 1))
            {
                return string.Empty;
            }
            // The length counts bytes, not characters.
            string resourceString = global::System.Text.Encoding.Unicode.GetString(StringPool.StringBytes, offset, c);
            // Interning makes repeated reads of one offset return the same instance.
            return global::System.String.Intern(resourceString);
        }
    }
}
#pragma warning restore 1591
