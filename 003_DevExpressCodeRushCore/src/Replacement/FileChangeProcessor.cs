/*
 * Applies a FileChange to a text buffer in two phases. First ChangeTextBuffer lets the subclass
 * strip tags from the change text, writes the cleaned text over the change range, and returns the
 * written range with the tag data attached. AfterTextBufferChanged is then called with that result
 * to turn the data into document positions. The multi-link processor turns tags into LinkInfo
 * entries whose ranges start out relative to the inserted text.
 */
using System;
using System.Collections;
using DevExpress.DXCore.TextBuffers;
using DevExpress.CodeRush.Common;
using DevExpress.CodeRush.StructuralParser;
using DevExpress.CodeRush.Text;


namespace DevExpress.CodeRush.Core.Replacement { 
	public abstract class FileChangeProcessor {
		public virtual FileSourceRange ChangeTextBuffer(ITextBuffer buffer, SourceFile fileNode, FileChange change) {
			object outData;
			string resultText = ProcessChangeTags(change, out outData);
			SourceRange range = buffer.SetText(change.Range, resultText);
			return new FileSourceRange(fileNode, range) { Data = outData };
		}
		public abstract void AfterTextBufferChanged(FileSourceRange range);
		protected abstract string ProcessChangeTags(FileChange change, out object data);
		/// <summary>
		/// Converts each tag's start and end character indexes into a range within the given text;
		/// null input yields null.
		/// </summary>
		protected static SourceRange[] TagsToRanges(string text, TagText[] tags) {
			if(text == null || tags == null)
				return null;
			int count = tags.Length;
			SourceRange[] result = new SourceRange[count];
			for(int i = 0; i < count; i++) {
				TagText tag = tags[i];
				result[i] = CodeRush.StrUtil.ToSourceRange(text, tag.StartIndex, tag.EndIndex);
			}
			return result;
		}
	}
	internal class MultiLinkFileChangeProcessor : FileChangeProcessor {
		protected static LinkInfo[] TagsToLinkRanges(string text, TagText[] tags) {
			if(text == null || tags == null)
				return null;
			int count = tags.Length;
			LinkInfo[] result = new LinkInfo[count];
			for(int i = 0; i < count; i++) {
				TagText tag = tags[i];
				SourceRange range = CodeRush.StrUtil.ToSourceRange(text, tag.StartIndex, tag.EndIndex);
				LinkInfo linkInfo = new LinkInfo();
				linkInfo.Range = range;
				// A first parameter sets propagation to Always and then to the named Propagation
				// value if Enum.Parse accepts it, so an unrecognised name falls back to Always. A
				// second parameter becomes the group. Tags without parameters keep the default
				// propagation.
				if(tag.Parameters != null) {
					if(tag.Parameters.Length > 0) {
						linkInfo.Propagation = Propagation.Always;
						try {
							linkInfo.Propagation = (Propagation)Enum.Parse(typeof(Propagation), tag.Parameters[0]);
						} catch {
						}
					}
					if(tag.Parameters.Length > 1)
						linkInfo.PropagationGroup = tag.Parameters[1];
				}
				result[i] = linkInfo;
			}
			return result;
		}
		protected override string ProcessChangeTags(FileChange change, out object data) {
			data = null;
			string strText = change.Text;
			if(strText == null)
				strText = string.Empty;
			ArrayList tags = CodeRush.StrUtil.RemoveMultiLinkTags(ref strText);
			data = TagsToLinkRanges(strText, (TagText[])tags.ToArray(typeof(TagText)));
			return strText;
		}
		public override void AfterTextBufferChanged(FileSourceRange range) {
			if(range == null || range.Data == null)
				return;
			LinkInfo[] linkInfos = range.Data as LinkInfo[];
			if(linkInfos == null || linkInfos.Length == 0)
				return;
			// Link ranges were measured within the inserted text. RestoreToDocument shifts them by
			// the start of the written range, and the LinkInfo objects held in Data are updated in
			// place.
			SourcePoint changeStart = range.Range.Start;
			for(int i = 0; i < linkInfos.Length; i++) {
				SourceRange linkRange = linkInfos[i].Range.RestoreToDocument(changeStart);
				LinkInfo linkInfo = linkInfos[i];
				if(linkInfo != null)
					linkInfo.Range = linkRange;
			}
		}
	}
}
