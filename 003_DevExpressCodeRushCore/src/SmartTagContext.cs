using System;
using System.Collections.Generic;

using DevExpress.CodeRush.Common;
using DevExpress.CodeRush.StructuralParser;
using DevExpress.CodeRush.Core.Replacement;

namespace DevExpress.CodeRush.Core
{
	/// <summary>
	/// Provides rich information about a current source file position in the code editor and non-specific-language textual elements.
	/// </summary>
	public class SmartTagContext
	{
		/// <summary>
		/// The cache maps a declaration to scope, then to the member search results for that pair.
		/// </summary>
		private class ScopeHash : Dictionary<LanguageElement, Dictionary<IMemberElement, SearchTarget>>
		{
		}

		/// <summary>
		/// Only GetCascadeDeclarations takes this lock; it guards the members cache.
		/// </summary>
		readonly Object _LockObject = new object();
		TextDocument _TextDocument;
		TextView _TextView;
		TextViewCaret _Caret;
		SourcePoint _CaretPoint;
		LanguageElement _Element;
		LanguageElement _CodeActive;
		LanguageElement _MethodOrProperty;
		LanguageElement _MethodOrPropertyAccessor;
		LanguageElement _ClassInterfaceOrStruct;
		Method _Method;
		LanguageElement[] _SelectedNodes;
		Expression _SelectedExpression;
		char _LeftChar;
		char _RightChar;
		string _ActiveLanguage;
		ElementBuilder _Builder;
		bool _SelectionExists;
		bool _InSingleFile;
		TextViewSelection _Selection;
		SourceRange _SelectionRange;
		SourceRange _TextViewRange;
		bool _SupressSelectionDetecting;
		bool _InMacroCall;
		CascadeReplacementManager _CascadeManager;
		Dictionary<IMemberElement, ScopeHash> _MembersHash;

		/// <summary>
		/// Creates a new instance of the <see cref="SmartTagContext"/> class.
		/// </summary>
		public SmartTagContext()
		{
			// After this constructor every field is empty or null; Update must run before the
			// context describes anything.
			Clear();
		}

		/// <summary>
		/// Creates a new instance of the <see cref="SmartTagContext"/> class specifying the caret position and the selection range.
		/// </summary>
		/// <param name="textView">A <see cref="TextView"/> instance to take the context from; if null, the active view is used.</param>
		/// <param name="caretPoint">A <see cref="SourcePoint"/> instance that determines the current working point.</param>
		/// <param name="selectionRange">A <see cref="SourceRange"/> instance that determines the selection range.</param>
		public SmartTagContext(TextView textView, SourcePoint caretPoint, SourceRange selectionRange) : this()
		{
			Update(textView, caretPoint, selectionRange);
		}

		/// <summary>
		/// Creates a new instance of the <see cref="SmartTagContext"/> class specifying the caret position and the selection range.
		/// </summary>
		/// <param name="caretPoint">A <see cref="SourcePoint"/> instance that determines the current working point.</param>
		/// <param name="selectionRange">A <see cref="SourceRange"/> instance that determines the selection range.</param>
		public SmartTagContext(SourcePoint caretPoint, SourceRange selectionRange) : this(null, caretPoint, selectionRange)
		{
		}

		/// <summary>
		/// Creates a new instance of the <see cref="SmartTagContext"/> class specifying the caret position only.
		/// </summary>
		/// <param name="caretPoint">A <see cref="SourcePoint"/> instance that determines the current working point.</param>
		public SmartTagContext(SourcePoint caretPoint) : this(null, caretPoint, SourceRange.Empty)
		{
		}

		private bool IsInSingleFile(LanguageElement element)
		{
			if (element == null)
				return false;

			ProjectElement project = element.Project as ProjectElement;
			// An element with no ProjectElement, or one in the miscellaneous project, counts as a
			// single file.
			return project == null || project.IsMiscProject;
		}

		private void InitializeCommonFields(TextView textView)
		{
			if (textView != null)
			{
				_TextView = textView;
				_TextDocument = textView.TextDocument;

				// When the view has no document, the globally active language is used instead.
				_ActiveLanguage = _TextDocument == null ? CodeRush.Language.Active : textView.TextDocument.Language;
			}
			else
			{
				_TextView = CodeRush.TextViews.Active;
				_TextDocument = CodeRush.Documents.ActiveTextDocument;
				_ActiveLanguage = CodeRush.Language.Active;
			}

			// The builder depends on the language chosen above, so this must come after it.
			_Builder = CodeRush.Language.GetElementBuilder(_ActiveLanguage);
			_TextViewRange = GetTextViewRange(_TextView);
		}

		private SourceRange GetTextViewRange(TextView textView)
		{
			if (textView == null)
				return SourceRange.Empty;

			int topLine, bottomLine;
			textView.GetTopAndBottomLines(out topLine, out bottomLine);

			// Covers from the top line through the whole bottom line. For lines 10 to 40 the range
			// is (10,1) to (41,1).
			return new SourceRange(topLine, 1, bottomLine + 1, 1);
		}

		private void InitializeElementRelatedFields()
		{
			// These lookups read _Element and _CaretPoint, so caret fields must already be set.
			_CodeActive = CodeRush.Source.GetCodeActive(_Element, _CaretPoint);
			_MethodOrProperty = CodeRush.Source.GetActiveMethodOrProperty(_Element);
			_MethodOrPropertyAccessor = CodeRush.Source.GetActiveMethodOrPropertyAccessor(_Element);
			_ClassInterfaceOrStruct = CodeRush.Source.GetActiveClassInterfaceOrStruct(_Element);
			_Method = CodeRush.Source.GetActiveMethod(_Element);

			_InSingleFile = IsInSingleFile(_Element);
			_InMacroCall = CodeRush.Source.InMacroCall(_Element);

			// A fresh cache on each update means cascade results never outlive a context refresh.
			_MembersHash = new Dictionary<IMemberElement, ScopeHash>();
			_CascadeManager = new CascadeReplacementManager();
			// The cascade manager refers back to this context.
			_CascadeManager.Context = this;
		}

		private void InitializeCaretAndSelectionFields(SourcePoint caretPoint, SourceRange selectionRange)
		{
			_Caret = _TextView == null ? null : _TextView.Caret;
			// An empty caret point falls back to the view's real caret position.
			_CaretPoint = caretPoint.IsEmpty ? (_Caret == null ? SourcePoint.Empty : _Caret.SourcePoint) : caretPoint;
			if (_Caret != null)
				_Caret.GetSurroundingChars(out _LeftChar, out _RightChar);
			else
			{
				_LeftChar = '\0';
				_RightChar = '\0';
			}

			_Selection = _TextView == null ? null : _TextView.Selection;
			// An explicit selection range takes priority over the view's selection.
			_SelectionRange = selectionRange.IsEmpty ? (_Selection == null ? SourceRange.Empty : _Selection.LogicalRange) : selectionRange;
			// A zero-width range is a point, not a selection.
			_SelectionExists = !_SelectionRange.IsEmpty && !_SelectionRange.IsPoint;

			// Without a selection the costly node and expression lookups are skipped.
			if (!_SelectionExists)
			{
				_SelectedNodes = null;
				_SelectedExpression = null;

				return;
			}

			_SelectedNodes = CodeRush.Source.GetSelectedNodes(_TextDocument, _TextView, _SelectionRange);
			_SelectedExpression = CodeRush.Source.GetSelectedExpression(_TextDocument, _TextView, _SelectionRange);
		}

		private Dictionary<IMemberElement, SearchTarget> GetDeclarationsFromCash(LanguageElement scope, IMemberElement declaration)
		{
			ScopeHash scopes;
			// Null means a miss at either level; the caller treats it as "not cached".
			if (!_MembersHash.TryGetValue(declaration, out scopes))
				return null;

			Dictionary<IMemberElement, SearchTarget> declarations;
			if (!scopes.TryGetValue(scope, out declarations))
				return null;

			return declarations;
		}

		private void AddDeclarationsToCash(LanguageElement scope, IMemberElement declaration, Dictionary<IMemberElement, SearchTarget> declarations)
		{
			// Null results are not cached, so that search repeats on the next call.
			if (declarations == null)
				return;

			ScopeHash scopes;
			if (!_MembersHash.TryGetValue(declaration, out scopes))
			{
				scopes = new ScopeHash();
				_MembersHash.Add(declaration, scopes);
			}

			if (!scopes.ContainsKey(scope))
				scopes[scope] = declarations;
			else
				scopes.Add(scope, declarations);
		}

		internal IMemberElement[] GetCascadeDeclarations(LanguageElement scope, IMemberElement declaration, SearchTarget target)
		{
			// Null inputs give an empty array rather than null.
			if (scope == null || declaration == null)
				return new IMemberElement[0];

			Dictionary<IMemberElement, SearchTarget> declarations;

			// Lookup, search and insert share one lock so two callers cannot both add the same
			// key.
			lock(_LockObject)
			{
				declarations = GetDeclarationsFromCash(scope, declaration);

				if (declarations == null)
				{
					CascadeMemberSearcher memberSearcher = new CascadeMemberSearcher();
					declarations = memberSearcher.FindAllMembers(declaration, scope);
					AddDeclarationsToCash(scope, declaration, declarations);
				}

				// The cache keeps unfiltered results, so calls with different targets share one
				// search.
				return CascadeMemberSearcher.FilterByTarget(declarations, target);
			}
		}

		internal void Update(SourcePoint caretPoint)
		{
			Update(null, caretPoint, SourceRange.Empty);
		}

		internal void Update(TextView textView, SourcePoint caretPoint, SourceRange selectionRange)
		{
			// The node is taken from the given view's document when it has one, otherwise from the
			// active source.
			if (textView != null && textView.TextDocument != null)
				_Element = textView.TextDocument.GetNodeAt(caretPoint);
			else
				_Element = CodeRush.Source.GetNodeAt(caretPoint);

			// Order matters: common fields set _TextView, which caret setup reads, and element
			// fields read the caret point.
			InitializeCommonFields(textView);
			InitializeCaretAndSelectionFields(caretPoint, selectionRange);
			InitializeElementRelatedFields();
		}

		internal void Update()
		{
			// Uses the active element with empty caret and selection, so both come from the active
			// view.
			_Element = CodeRush.Source.Active;

			InitializeCommonFields(null);
			InitializeCaretAndSelectionFields(SourcePoint.Empty, SourceRange.Empty);
			InitializeElementRelatedFields();
		}

		/// <summary>
		/// The suppression flag and the single-file and macro-call flags are not reset here.
		/// </summary>
		internal void Clear()
		{
			_TextDocument = null;
			_TextView = null;
			_Caret = null;
			_CaretPoint = SourcePoint.Empty;

			_Element = null;
			_CodeActive = null;
			_CascadeManager = null;
			_MembersHash = null;
			_MethodOrProperty = null;
			_MethodOrPropertyAccessor = null;
			_ClassInterfaceOrStruct = null;
			_Method = null;
			_SelectedNodes = null;
			_SelectedExpression = null;

			_LeftChar = '\0';
			_RightChar = '\0';
			_ActiveLanguage = null;
			_Builder = null;
			_SelectionExists = false;
			_SelectionRange = SourceRange.Empty;
			_TextViewRange = SourceRange.Empty;
			_Selection = null;
		}

		internal CascadeReplacementManager CascadeManager
		{
			get {return _CascadeManager;}
		}

		/// <summary>
		/// Gets the bound <see cref="TextDocument"/> instance.
		/// </summary>
		public TextDocument TextDocument
		{
			get {return _TextDocument;}
		}

		/// <summary>
		/// Gets the bound <see cref="TextView"/> instance.
		/// </summary>
		public TextView TextView
		{
			get {return _TextView;}
		}

		/// <summary>
		/// Gets the bound <see cref="TextViewCaret"/> instance.
		/// </summary>
		public TextViewCaret Caret
		{
			get {return _Caret;}
		}

		/// <summary>
		/// Gets a <see cref="SourcePoint"/> instance that corresponds the current working point.
		/// </summary>
		public SourcePoint CaretPoint
		{
			get {return _CaretPoint;}
		}

		/// <summary>
		/// Gets a <see cref="LanguageElement"/> instance that corresponds the current working point.
		/// </summary>
		public LanguageElement Element
		{
			get {return _Element;}
		}

		/// <summary>
		/// Gets a <see cref="LanguageElement"/> instance that corresponds the context element at the caret position.
		/// </summary>
		/// <remarks>
		/// This property returns a <see cref="LanguageElement"/> that defines any type of element, excepting a <see cref="IValueElement"/>,
		/// under the caret. For instance, if the caret is placed in the beginning of a method declaration, the property
		/// returns a <see cref="Method"/> instance.
		/// </remarks>
		public LanguageElement CodeActive
		{
			get {return _CodeActive;}
		}

		/// <summary>
		/// Gets a <see cref="Member"/> instance that refers to a member element - property or method declaration - the caret is positioned within or at the beginning of.
		/// </summary>
		/// <remarks>
		/// This property returns a <see cref="Member"/> instance that defines a member element - property or method declaration or implementation -
		/// under the caret.
		/// </remarks>
		public Member MethodOrProperty
		{
			// The "as" cast gives null when the element found is not a Member.
			get {return _MethodOrProperty as Member;}
		}

		/// <summary>
		/// Gets a <see cref="LanguageElement"/> that refers to a member element - property or method declaration - the caret is positioned within or at the beginning.
		/// </summary>
		public LanguageElement MethodOrPropertyAccessor
		{
			get {return _MethodOrPropertyAccessor;}
		}

		/// <summary>
		/// Gets a <see cref="LanguageElement"/> instance that refers to a class, interface, or struct, the caret is positioned within or right before it.
		/// </summary>
		public LanguageElement ClassInterfaceOrStruct
		{
			get {return _ClassInterfaceOrStruct;}
		}

		/// <summary>
		/// Gets a <see cref="Method"/> instance that contains the caret position.
		/// </summary>
		public Method Method
		{
			get {return _Method;}
		}

		/// <summary>
		/// Gets an array of the <see cref="LanguageElement"/> instances that are in the current selection.
		/// </summary>
		public LanguageElement[] SelectedNodes
		{
			get
			{
				// Suppression hides the stored selection data without discarding it; turning it
				// off restores the old values.
				if (_SupressSelectionDetecting)
					return new LanguageElement[0];

				return _SelectedNodes;
			}
		}

		/// <summary>
		/// Gets an <see cref="Expression"/> instance that contains all characters that are in the current selection.
		/// </summary>
		public Expression SelectedExpression
		{
			get
			{
				if (_SupressSelectionDetecting)
					return null;

				return _SelectedExpression;
			}
		}

		/// <summary>
		/// Gets the left character at the caret position.
		/// </summary>
		public char LeftChar
		{
			get {return _LeftChar;}
		}

		/// <summary>
		/// Gets the right character at the caret position.
		/// </summary>
		public char RightChar
		{
			get {return _RightChar;}
		}

		/// <summary>
		/// Gets the current active language.
		/// </summary>
		public string ActiveLanguage
		{
			get {return _ActiveLanguage;}
		}

		/// <summary>
		/// Gets the <see cref="ElementBuilder"/> that is a factory for creating <see cref="LanguageElement"/> instances.
		/// </summary>
		public ElementBuilder Builder
		{
			get {return _Builder;}
		}

		/// <summary>
		/// Gets a value indicating whether the selection is not empty.
		/// </summary>
		public bool SelectionExists
		{
			get
			{
				if (_SupressSelectionDetecting)
					return false;

				return _SelectionExists;
			}
		}

		/// <summary>
		/// Gets a value indicating whether the current element belongs to no project or to the Miscellaneous Files project.
		/// </summary>
		public bool InSingleFile
		{
			get {return _InSingleFile;}
		}

		/// <summary>
		/// Gets a <see cref="TextViewSelection"/> that determines selection in a <see cref="TextView"/>.
		/// </summary>
		/// <overloads>Gets a <see cref="TextViewSelection"/> that determines a selection in the ext editor's window.</overloads>
		public TextViewSelection Selection
		{
			get
			{
				if (_SupressSelectionDetecting)
					return null;

				return _Selection;
			}
		}

		/// <summary>
		/// Gets a <see cref="SourceRange"/> that determines selection in a <see cref="TextView"/>.
		/// </summary>
		public SourceRange SelectionRange
		{
			get
			{
				if (_SupressSelectionDetecting)
					return SourceRange.Empty;

				return _SelectionRange;
			}
		}

		/// <summary>
		/// Gets a <see cref="SourceRange"/> that covers the visible lines of the <see cref="TextView"/>.
		/// </summary>
		public SourceRange TextViewRange
		{
			get {return _TextViewRange;}
		}

		/// <summary>
		/// Gets and sets a value indicating whether to perform the <see cref="SmartTagContext.SelectedNodes"/> and <see cref="SmartTagContext.SelectedExpression"/> actions.
		/// </summary>
		/// <remarks>
		/// If the SorressSelectionDetecting property is set to true, the <see cref="SmartTagContext.SelectedNodes"/> and <see cref="SmartTagContext.SelectedExpression"/>
		/// actions perform no overhead operations.
		/// </remarks>
		public bool SupressSelectionDetecting
		{
			get {return _SupressSelectionDetecting;}
			set {_SupressSelectionDetecting = value;}
		}

		/// <summary>
		/// Gets a value indicating whether the caret is within a macro call.
		/// </summary>
		public bool InMacroCall
		{
			get {return _InMacroCall;}
		}
	}
}
