/*
 * Collects ranges to reformat for each file and formats them later in one pass. Each range is held
 * as a pair of buffer edit points, so its position is read again when formatting runs rather than
 * fixed when it was added. FileFormattingCollection keys the per-file objects by buffer path and
 * merges additions for a file already present. Execute then formats every recorded non-empty
 * range.
 */
using System.Collections;
using DevExpress.DXCore.TextBuffers;
using DevExpress.CodeRush.Common;
using DevExpress.CodeRush.StructuralParser;
using System;
using System.Collections.Generic;


namespace DevExpress.CodeRush.Core.Replacement {
	internal class FileFormatting {
		private List<FormatRange> _FormatRanges;
		private ITextBuffer _Buffer;
		private SourceFile _File;
		/// <summary>
		/// Requires a path and opens a buffer for it when none is already open.
		/// </summary>
		public FileFormatting(string path) {
			if(CodeRush.StrUtil.IsNullOrEmpty(path))
				throw new ArgumentException("file path should be assigned", "path");
			_FormatRanges = new List<FormatRange>();
			_Buffer = CodeRush.TextBuffers[path];
			if(_Buffer == null)
				_Buffer = CodeRush.TextBuffers.Open(path);
			_File = CodeRush.Source.ActiveSolution?.FindSourceFile(path);
		}
		public string Path {
			get {
				if(_Buffer == null)
					return string.Empty;
				return _Buffer.FullName;
			}
		}
		public IEnumerable<FormatRange> FormatRanges {
			get {
				return _FormatRanges;
			}
		}
		/// <summary>
		/// Returns null and records nothing when no buffer was obtained.
		/// </summary>
		public FormatRange AddFormatRange(SourceRange range) {
			if(_Buffer == null)
				return null;
			FormatRange formatRange = new FormatRange(_Buffer, range);
			_FormatRanges.Add(formatRange);
			return formatRange;
		}
		public void AddFormatRanges(SourceRangeCollection ranges) {
			if(ranges == null)
				return;
			foreach(SourceRange range in ranges)
				AddFormatRange(range);
		}
		public void AddFormatRanges(IEnumerable<FormatRange> ranges) {
			if(ranges == null)
				return;
			// Ranges are added again by their current positions, which creates new edit points in
			// this object's buffer.
			foreach(FormatRange range in ranges)
				AddFormatRange(range.Range);
		}
		public void Execute() {
			if(_Buffer == null || _FormatRanges == null || _FormatRanges.Count == 0)
				return;
			// When the file being formatted is the active document, formatting goes through that
			// document; otherwise it goes directly through the buffer. The name comparison is
			// case-sensitive.
			TextDocument activeTextDocument = CodeRush.Documents.ActiveTextDocument;
			if(activeTextDocument != null && string.Compare(activeTextDocument.FullName, _Buffer.FullName) != 0)
				activeTextDocument = null;
			for(int i = 0; i < _FormatRanges.Count; i++) {
				FormatRange formatRange = _FormatRanges[i];
				if(formatRange == null)
					continue;
				if(formatRange.Range.IsEmpty)
					continue;
				if(activeTextDocument == null)
					_Buffer.Format(formatRange.Range);
				else
					activeTextDocument.Format(formatRange.Range, true);
			}
		}
	}
	internal class FileFormattingCollection {
		private Dictionary<string, FileFormatting> _Formattings;
		public FileFormattingCollection() {
			_Formattings = new Dictionary<string, FileFormatting>();
		}
		public void Add(FileFormatting formatting) {
			if(formatting == null)
				return;
			// Merging keys on Path, the buffer's full name, so two objects for the same file
			// combine into the one added first.
			FileFormatting existingFormatting = this[formatting.Path];
			if(existingFormatting != null) {
				existingFormatting.AddFormatRanges(formatting.FormatRanges);
				return;
			}
			_Formattings.Add(formatting.Path, formatting);
		}
		/// <summary>
		/// Empty paths and empty ranges are ignored and return null.
		/// </summary>
		public FormatRange Add(string path, SourceRange range) {
			if(string.IsNullOrEmpty(path) || range.IsEmpty)
				return null;
			FileFormatting formatting = new FileFormatting(path);
			FormatRange result = formatting.AddFormatRange(range);
			Add(formatting);
			return result;
		}
		bool Contains(string path) {
			return this[path] != null;
		}
		public void Clear() {
			_Formattings.Clear();
		}
		public void Execute() {
			foreach(FileFormatting formatting in _Formattings.Values)
				formatting.Execute();
		}
		/// <summary>
		/// Returns null for an unknown path instead of throwing.
		/// </summary>
		public FileFormatting this[string path] {
			get {
				FileFormatting formatting;
				if(_Formattings.TryGetValue(path, out formatting))
					return formatting;
				return null;
			}
		}
	}
	internal class FormatRange {
		private ITextEditPoint _Start;
		private ITextEditPoint _End;
		private SourceRange _Range = SourceRange.Empty;
		public FormatRange(ITextBuffer buffer, SourceRange range) {
			_Start = buffer.NewEditPoint(range.Start.Line, range.Start.Offset);
			_Start.IsPushable = false;
			_End = buffer.NewEditPoint(range.End.Line, range.End.Offset);
			_End.IsPushable = true;
		}
		/// <summary>
		/// Rebuilds the cached range only when either edit point no longer matches it, so Range
		/// reports the points' current positions after later edits.
		/// </summary>
		void ValidateRange() {
			if(_Range.Start.Line != _Start.Line || _Range.Start.Offset != _Start.Offset || _Range.End.Line != _End.Line || _Range.End.Offset != _End.Offset)
				_Range = new SourceRange(_Start.SourcePoint, _End.SourcePoint);
		}
		public SourceRange Range {
			get {
				ValidateRange();
				return _Range;
			}
		}
	}
}
