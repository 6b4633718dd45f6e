/*
 * Wraps a StringBuilder in a SharedObject that SharedStringBuilderManager hands out through
 * Request. The underlying builder is made in the OnCreate hook rather than in the constructor, and
 * OnRelease empties it. Every other member simply forwards to it. Disposing through IDisposable
 * calls Release, so a using block ends the caller's use of the instance.
 */
using System;
using System.Text;
using DevExpress.CodeRush.Patterns;
namespace DevExpress.CodeRush.Core
{
    public class SharedStringBuilder : SharedObject, IDisposable
    {
        /// <summary>
        /// Null until OnCreate runs. No member checks it, so calling any of them earlier throws
        /// NullReferenceException.
        /// </summary>
        private StringBuilder _StringBuilder;
        /// <summary>
        /// Internal, so code outside this assembly gets instances through the manager's Request.
        /// </summary>
        internal SharedStringBuilder()
            : base()
        {
        }

        /// <summary>
        /// The args array is not read. Each run makes a fresh, empty builder with default capacity
        /// and drops any earlier one.
        /// </summary>
        protected internal override void OnCreate(object[] args)
        {
            _StringBuilder = new StringBuilder();
        }

        protected internal override void OnRelease()
        {
            // Setting Length to 0 clears the text but keeps the allocated capacity. After building
            // 500 characters, Length is 0 and Capacity stays at least 500, so the next user
            // appends without regrowing.
            _StringBuilder.Length = 0;
        }

        public void Append(char[] value)
        {
            _StringBuilder.Append(value);
        }
        public void Append(object value)
        {
            _StringBuilder.Append(value);
        }

        public void Append(ulong value)
        {
            _StringBuilder.Append(value);
        }

        public void Append(uint value)
        {
            _StringBuilder.Append(value);
        }

        public void Append(ushort value)
        {
            _StringBuilder.Append(value);
        }

        public void Append(decimal value)
        {
            _StringBuilder.Append(value);
        }

        public void Append(double value)
        {
            _StringBuilder.Append(value);
        }

        public void Append(float value)
        {
            _StringBuilder.Append(value);
        }

        public void Append(long value)
        {
            _StringBuilder.Append(value);
        }

        public void Append(int value)
        {
            _StringBuilder.Append(value);
        }

        public void Append(short value)
        {
            _StringBuilder.Append(value);
        }

        public void Append(char value)
        {
            _StringBuilder.Append(value);
        }

        public void Append(byte value)
        {
            _StringBuilder.Append(value);
        }

        public void Append(sbyte value)
        {
            _StringBuilder.Append(value);
        }

        public void Append(bool value)
        {
            _StringBuilder.Append(value);
        }

        /// <summary>
        /// Appends the count characters that start at startIndex. StringBuilder throws
        /// ArgumentOutOfRangeException if that range runs past the end of value.
        /// </summary>
        public void Append(string value, int startIndex, int count)
        {
            _StringBuilder.Append(value, startIndex, count);
        }

        public void Append(string value)
        {
            _StringBuilder.Append(value);
        }

        public void Append(char[] value, int startIndex, int charCount)
        {
            _StringBuilder.Append(value, startIndex, charCount);
        }

        /// <summary>
        /// Appends repeatCount copies: ('-', 3) adds "---", and a count of 0 adds nothing.
        /// </summary>
        public void Append(char value, int repeatCount)
        {
            _StringBuilder.Append(value, repeatCount);
        }

        /// <summary>
        /// The provider decides the culture-specific formatting of the args, such as decimal
        /// separators.
        /// </summary>
        public void AppendFormat(IFormatProvider provider, string format, params object[] args)
        {
            _StringBuilder.AppendFormat(provider, format, args);
        }

        public void AppendFormat(string format, params object[] args)
        {
            _StringBuilder.AppendFormat(format, args);
        }

        public void AppendFormat(string format, object arg0, object arg1, object arg2)
        {
            _StringBuilder.AppendFormat(format, arg0, arg1, arg2);
        }

        public void AppendFormat(string format, object arg0, object arg1)
        {
            _StringBuilder.AppendFormat(format, arg0, arg1);
        }

        public void AppendFormat(string format, object arg0)
        {
            _StringBuilder.AppendFormat(format, arg0);
        }

        /// <summary>
        /// Grows the capacity to at least the given value and never shrinks it.
        /// </summary>
        public void EnsureCapacity(int capacity)
        {
            _StringBuilder.EnsureCapacity(capacity);
        }

        /// <summary>
        /// As with every Insert overload here, index must lie in 0..Length, and an index equal to
        /// Length appends at the end.
        /// </summary>
        public void Insert(int index, object value)
        {
            _StringBuilder.Insert(index, value);
        }

        public void Insert(int index, ulong value)
        {
            _StringBuilder.Insert(index, value);
        }

        public void Insert(int index, uint value)
        {
            _StringBuilder.Insert(index, value);
        }

        public void Insert(int index, ushort value)
        {
            _StringBuilder.Insert(index, value);
        }

        public void Insert(int index, decimal value)
        {
            _StringBuilder.Insert(index, value);
        }

        public void Insert(int index, double value)
        {
            _StringBuilder.Insert(index, value);
        }

        public void Insert(int index, float value)
        {
            _StringBuilder.Insert(index, value);
        }

        public void Insert(int index, long value)
        {
            _StringBuilder.Insert(index, value);
        }

        public void Insert(int index, int value)
        {

            _StringBuilder.Insert(index, value);

        }

        public void Insert(int index, char[] value, int startIndex, int charCount)
        {
            _StringBuilder.Insert(index, value, startIndex, charCount);
        }

        public void Insert(int index, char[] value)
        {
            _StringBuilder.Insert(index, value);
        }

        public void Insert(int index, char value)
        {
            _StringBuilder.Insert(index, value);
        }

        public void Insert(int index, short value)
        {
            _StringBuilder.Insert(index, value);
        }

        public void Insert(int index, byte value)
        {
            _StringBuilder.Insert(index, value);
        }

        public void Insert(int index, sbyte value)
        {
            _StringBuilder.Insert(index, value);
        }

        public void Insert(int index, bool value)
        {
            _StringBuilder.Insert(index, value);
        }

        public void Insert(int index, string value)
        {
            _StringBuilder.Insert(index, value);
        }

        /// <summary>
        /// Inserts count copies of value: (0, "ab", 2) puts "abab" at the front.
        /// </summary>
        public void Insert(int index, string value, int count)
        {
            _StringBuilder.Insert(index, value, count);
        }

        public void Remove(int startIndex, int length)
        {
            _StringBuilder.Remove(startIndex, length);
        }

        /// <summary>
        /// Only characters inside startIndex..startIndex+count-1 are replaced, and the rest of the
        /// text is untouched.
        /// </summary>
        public void Replace(char oldChar, char newChar, int startIndex, int count)
        {
            _StringBuilder.Replace(oldChar, newChar, startIndex, count);
        }

        public void Replace(char oldChar, char newChar)
        {
            _StringBuilder.Replace(oldChar, newChar);
        }

        public void Replace(string oldValue, string newValue, int startIndex, int count)
        {
            _StringBuilder.Replace(oldValue, newValue, startIndex, count);
        }

        /// <summary>
        /// Replaces every occurrence. A null newValue deletes them, and an empty oldValue throws
        /// ArgumentException.
        /// </summary>
        public void Replace(string oldValue, string newValue)
        {
            _StringBuilder.Replace(oldValue, newValue);
        }

        /// <summary>
        /// Builds a new string from the current content on each call.
        /// </summary>
        public override string ToString()
        {
            return _StringBuilder.ToString();
        }

        public int Capacity
        {
            get
            {
                return _StringBuilder.Capacity;
            }
            // StringBuilder rejects a capacity below the current Length with
            // ArgumentOutOfRangeException.
            set
            {
                _StringBuilder.Capacity = value;
            }
        }

        public int Length
        {
            get
            {
                return _StringBuilder.Length;
            }
            // Shortening truncates the text, and lengthening pads it with null characters.
            set
            {
                _StringBuilder.Length = value;
            }
        }

        public int MaxCapacity
        {
            get
            {
                return _StringBuilder.MaxCapacity;
            }
        }

        /// <summary>
        /// Returns the live builder, not a copy. Edits made through it are what this wrapper
        /// reports, and OnRelease clears them too.
        /// </summary>
        public StringBuilder StringBuilder { get { return _StringBuilder; } }
        #region IDisposable Members

        /// <summary>
        /// Implemented explicitly, so it is reachable only through an IDisposable reference or a
        /// using block. It hands the object back through the inherited Release.
        /// </summary>
        void IDisposable.Dispose()
        {
            Release();
        }

        #endregion
    }

    /// <summary>
    /// Supplies SharedStringBuilder instances to the base manager through the CreateObject override
    /// and exposes a typed Request.
    /// </summary>
    public class SharedStringBuilderManager : SharedObjectManager
    {
        protected override SharedObject CreateObject()
        {
            return new SharedStringBuilder();
        }

        public SharedStringBuilder Request()
        {
            // Passes an empty argument array, which OnCreate does not read. The cast relies on
            // CreateObject producing a SharedStringBuilder.
            return (SharedStringBuilder)Allocate(new object[] { });
        }
    }
}
