using System;
using System.Collections.Generic;
using System.Dynamic;
using System.IO;
using System.Linq;
using System.Linq.Expressions;
using System.Text;
using System.Collections;

namespace c_common
{
    public static class StreamExtensions
    {
        const char CR = '\r';
        const char LF = '\n';
        const char NULL = (char)0;

        /// <summary>
        /// Count the number of lines in a stream, reading from the
        /// current stream position.
        /// This doesn't ignore trailing spaces.
        /// </summary>
        /// <param name="stream"></param>
        /// <returns></returns>
        [System.Diagnostics.DebuggerStepThrough]
        public static long CountLines(this Stream stream, Encoding encoding = null)
        {
            long lines = 0;
            byte[] buffer = new byte[1024 * 1024]; // 1 MB
            // Holds the first line-ending character seen, or NUL before any has been seen.
            char last_cr = '\0';
            char last_char = '\0';
            int bytes_read;

            // The byte path casts each byte to char, so it only sees CR and LF correctly in
            // single-byte or UTF-8 data; in UTF-8, multi-byte sequences never contain the CR or LF
            // byte values.
            if (encoding == null || Equals(encoding, Encoding.ASCII) || Equals(encoding, Encoding.UTF8))
            {
                while ((bytes_read = stream.Read(buffer, 0, buffer.Length)) > 0)
                {
                    for (var i = 0; i < bytes_read; i++)
                    {
                        last_char = (char)buffer[i];
                        // if this is the ending CR, check the next character;
                        // if they are not a pair, count the CR
                        if (last_cr > 0)
                        {
                            if (last_char == last_cr) lines++;
                            continue;
                        }
                        if (last_char == LF || last_char == CR)
                        {
                            last_cr = last_char;
                            lines++;
                        }
                    }
                }
            }
            else
            {
                // Decoding never yields more chars than bytes for these encodings, so a char array
                // as long as the byte buffer is enough.
                char[] chars = new char[buffer.Length];
                while ((bytes_read = stream.Read(buffer, 0, buffer.Length)) > 0)
                {
                    var decoded_bytes_read = encoding.GetChars(buffer, 0, bytes_read, chars, 0);
                    for (var i = 0; i < decoded_bytes_read; i++)
                    {
                        last_char = chars[i];
                        // if this is the ending CR, check the next character;
                        // if they are not a pair, count the CR
                        if (last_cr > 0)
                        {
                            if (last_char == last_cr) lines++;
                            continue;
                        }
                        if (last_char == LF || last_char == CR)
                        {
                            last_cr = last_char;
                            lines++;
                        }
                    }
                }
            }

            // A last character that is not a line ending means the final line has no terminator,
            // so it adds one. An empty stream leaves last_char as NUL and returns 0.
            switch (last_char)
            {
                case LF:
                case CR:
                case NULL:
                    // do nothing
                    break;
                default:
                    // A new line was added to the end of the file,
                    // or if there is no end of line marker at the end of the
                    // file, then the length of the line needs to be increased
                    lines += 1;
                    break;
            }


            return lines;
        }

        /// <summary>
        /// This reads lines from a StreamReader.
        /// This only works for strings, but actual usefulness is for strings longer than 1 char.
        /// </summary>
        /// <param name="reader"></param>
        /// <param name="delimiter"></param>
        /// <returns></returns>
        public static IEnumerable<string> ReadUntil(this StreamReader reader, string delimiter)
        {
            var buffer = new List<char>();
            // Holds the last delimiter.Length characters read, so the delimiter can be matched
            // without scanning the whole text.
            var delim_buffer = new CircularBuffer<char>(delimiter.Length);

            while (reader.Peek() >= 0) // returns -1 when stream is exhausted
            {
                var c = (char)reader.Read();

                delim_buffer.Enqueue(c);

                /* Note: the line 
                 *    if (text.EndsWith(delimiter))
                 * cannot work: EndsWith() checks the end of the complete text 
                 * (which is empty after StreamReader.Open())
                 */
                if (delim_buffer.ToString() == delimiter || reader.EndOfStream) // check for this or for end of the file
                {
                    // With a one-character delimiter, the buffer is empty at each match, so empty
                    // pieces between delimiters are never yielded.
                    if (buffer.Count > 0 || (reader.EndOfStream && delim_buffer.ToString() != delimiter))
                    {
                        if (!reader.EndOfStream)
                        {
                            buffer.Add(c);
                            // The buffer ends with the whole delimiter, which is cut off here.
                            // With "||" and "ab||cd", the buffer "ab||" yields "ab".
                            yield return new string(buffer.ToArray())
                                    .Substring(0, buffer.Count - delimiter.Length);
                        }
                        else
                        {
                            buffer.Add(c);

                            // At end of stream, the last piece ends with the delimiter only if it
                            // was actually matched. Otherwise the piece is yielded whole, as with
                            // "cd" above.
                            if (delim_buffer.ToString() != delimiter)
                            {
                                yield return new string(buffer.ToArray());
                            }
                            else
                            {
                                yield return new string(buffer.ToArray())
                                        .Substring(0, buffer.Count - delimiter.Length);
                            }

                        }

                        // The delimiter is discarded with the piece, so the next piece starts
                        // clean.
                        buffer.Clear();
                    }
                }
                else
                {
                    buffer.Add(c); // add to buffer if stuff between is to split
                }
            }
        }

        /// <summary>
        /// A circular buffer.
        /// </summary>
        /// <typeparam name="T"></typeparam>
        class CircularBuffer<T> : Queue<T>
        {
            int _capacity;

            public CircularBuffer(int capacity) : base(capacity)
            {
                _capacity = capacity;
            }

            /// <summary>
            /// Once the queue is at capacity, the oldest item is dropped first, so Count never
            /// exceeds the capacity.
            /// </summary>
            public new void Enqueue(T item)
            {
                if (Count == _capacity)
                {
                    Dequeue();
                }
                base.Enqueue(item);
            }

            /// <summary>
            /// Concatenates the items, oldest first, with no separator, so the result can be
            /// compared directly to the delimiter string.
            /// </summary>
            public override string ToString()
            {
                var str_list = new List<string>();
                foreach (T item in this)
                {
                    str_list.Add(item.ToString());
                }
                return string.Join("", str_list);
            }
        }
    }
}
