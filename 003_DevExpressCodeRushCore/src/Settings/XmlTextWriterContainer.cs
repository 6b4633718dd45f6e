/*
 * Ties an XmlTextWriter to a Mutex the caller already holds, so one Dispose closes the writer and
 * then releases the mutex. A using block over it keeps the lock for exactly the span of writing.
 * Output is indented one character per nesting level.
 */
using System;
using System.Threading;
using System.Xml;

namespace DevExpress.CodeRush.Core.Settings {
    internal class XmlTextWriterContainer : IDisposable {
        Mutex _Mutex;
        XmlTextWriter _Writer;
        #region XmlTextWriterContainer
        public XmlTextWriterContainer(Mutex mutex, XmlTextWriter writer) {
            if (mutex == null) {
                throw new ArgumentNullException("mutex", "mutex is null.");
            }
            if (writer == null) {
                throw new ArgumentNullException("writer", "writer is null.");
            }
            _Mutex = mutex;
            _Writer = writer;
            _Writer.Formatting = Formatting.Indented;
            _Writer.Indentation = 1;
        }
        #endregion
        #region Dispose
        /// <summary>
        /// Closing before releasing keeps the final flush under the lock, and nulling both fields
        /// makes a second Dispose do nothing.
        /// </summary>
        public void Dispose() {
            if (_Writer != null) {
                _Writer.Close();
            }
            _Writer = null;
            if (_Mutex != null) {
                _Mutex.ReleaseMutex();
            }
            _Mutex = null;
        }
        #endregion
        public XmlTextWriter Writer { get { return _Writer; } }
    }
}
