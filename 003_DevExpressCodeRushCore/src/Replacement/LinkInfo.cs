/*
 * Holds one linked text region built from a multi-link tag: its range, the propagation mode parsed
 * from the tag, and an optional propagation group name.
 */
using System;
using DevExpress.CodeRush.StructuralParser;


namespace DevExpress.CodeRush.Core.Replacement {
	internal class LinkInfo {
		SourceRange _Range;
		string _PropagationGroup;
		Propagation _Propagation;
		public SourceRange Range {
			get { return _Range; }
			set { _Range = value; }
		}
		public string PropagationGroup {
			get { return _PropagationGroup; }
			set { _PropagationGroup = value; }
		}
		public Propagation Propagation {
			get { return _Propagation; }
			set { _Propagation = value; }
		}
	}
}
