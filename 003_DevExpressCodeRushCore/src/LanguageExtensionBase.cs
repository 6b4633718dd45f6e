/*
 * Provides an abstract base for language plug-ins: it holds per-language settings as plain
 * properties and exposes language-specific services as events that a derived extension handles.
 * Callers reach those services through the protected internal On... methods. These check for a
 * handler, invoke it inside a try/catch that logs any exception, and otherwise keep or seed a
 * neutral result, so a missing or failing handler yields a default answer instead of an exception.
 * The read-only Supports... properties report whether the matching event has a handler, so callers
 * can test a capability before asking for it. Two setters copy their values into the inherited
 * Properties store, and three getters resolve a link client from handlers once and cache it.
 */
using System;
using System.Collections;
using System.Collections.Specialized;
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.CodeRush.Common;
using DevExpress.CodeRush.Core.LinkClients;
using DevExpress.CodeRush.Diagnostics.Core;
using DevExpress.CodeRush.Editors.TextEditor;
using DevExpress.CodeRush.StructuralParser;
using DevExpress.CodeRush.VS;
using System.CodeDom.Compiler;

namespace DevExpress.CodeRush.Core {
	/// <summary>
	/// Abstract, so a concrete language extension must derive from it, set the descriptive
	/// properties and attach handlers to the events it can answer; events left unhandled fall back
	/// to the defaults chosen in the matching On... method.
	/// </summary>
	public abstract class LanguageExtensionBase : ExtensionBase {
		/// <summary>
		/// Cached link clients, filled lazily by the three Get...LinkClient methods; nothing in
		/// this class resets them, so the first client resolved stays for the life of the instance.
		/// </summary>
		private ILinkClient _LinkClient;
		private ITypeLinkClient _TypeLinkClient;
		private ITextLinkClient _TextLinkClient;

		/// <summary>
		/// Builds a message from the failing event's name and the runtime type's full name, so a
		/// log entry shows which derived extension threw; virtual so a derived class can report
		/// differently.
		/// </summary>
		protected virtual void HandleException(string aEventName, Exception aException) {
			Log.SendException(String.Format("Exception thrown in a handler for the {0} event. Extension: {1}.", aEventName, GetType().FullName), aException);
		}

		/// <summary>
		/// Wraps the stored list in semicolons so every entry, including the first and last, is
		/// bounded on both sides, then searches for the extension bounded the same way. Example:
		/// list ".cs;.csx" becomes ";.cs;.csx;"; ".cs" matches ";.cs;", while ".c" looks for ";.c;"
		/// and is rejected, so a prefix of an entry never matches.
		/// </summary>
		protected internal virtual bool SupportsFileExtension(string fileExt) {
			// Reads the raw field, not the delimited copy kept in Properties. A null list
			// concatenates to ";;", which no non-empty extension can match. String.IndexOf with a
			// string is case-sensitive, so ".CS" does not match ".cs", and spaces around entries
			// prevent a match.
			string s = ";" + _SupportedFileExtensions + ";";
			return s.IndexOf(';' + fileExt + ';') >= 0;
		}
		/// <summary>
		/// Category name this extension reports to the base class.
		/// </summary>
		protected internal override string ExtensionCategory { get { return "Language"; } }

		/// <summary>
		/// Returns the cached client when one exists. Otherwise it calls each attached handler
		/// individually, stops at the first non-null result and leaves later handlers uncalled. If
		/// no handler is attached, or all return null, it falls back to a DefaultTypeLinkClient.
		/// Because the fallback is never null, the field is always set after the first call, so
		/// handlers are consulted at most once. Exceptions from a handler are not caught here and
		/// reach the caller.
		/// </summary>
		internal ITypeLinkClient GetTypeLinkClient() {
			if (_TypeLinkClient != null) return _TypeLinkClient;
			if (ProvideTypeLinkClient != null)
				foreach (ProvideTypeLinkClientEventHandler handler in ProvideTypeLinkClient.GetInvocationList()) {
					_TypeLinkClient = handler();
					if (_TypeLinkClient != null)
						break;
				}
			if (_TypeLinkClient == null)
				_TypeLinkClient = new DefaultTypeLinkClient();
			return _TypeLinkClient;
		}
		/// <summary>
		/// Same first-non-null resolution and caching as the type link client, using
		/// ProvideTextLinkClient and falling back to DefaultTextLinkClient.
		/// </summary>
		internal ITextLinkClient GetTextLinkClient() {
			if (_TextLinkClient != null) return _TextLinkClient;
			if (ProvideTextLinkClient != null)
				foreach (ProvideTextLinkClientEventHandler handler in ProvideTextLinkClient.GetInvocationList()) {
					_TextLinkClient = handler();
					if (_TextLinkClient != null)
						break;
				}
			if (_TextLinkClient == null)
				_TextLinkClient = new DefaultTextLinkClient();
			return _TextLinkClient;
		}
		/// <summary>
		/// Same first-non-null resolution and caching, using ProvideLinkClient and falling back to
		/// DefaultLinkClient; a handler attached after the first call is never asked.
		/// </summary>
		internal ILinkClient GetLinkClient() {
			if (_LinkClient != null) return _LinkClient;
			if (ProvideLinkClient != null)
				foreach (ProvideLinkClientEventHandler handler in ProvideLinkClient.GetInvocationList()) {
					_LinkClient = handler();
					if (_LinkClient != null)
						break;
				}
			if (_LinkClient == null)
				_LinkClient = new DefaultLinkClient();
			return _LinkClient;			
		}
		#region Property: LanguageID
		/// <summary>
		/// Has no backing field; the value is read from and written to the inherited Properties
		/// store under "languageid", so anything that edits that entry directly changes what this
		/// property returns.
		/// </summary>
		[Category("CodeRush"), Description("The ID string for the programming language represented by this LanguageExtension. This ID string must match the language ID string returned by CodeRush.Language.Active when a document that works with this language is open (e.g., \"CSharp\", \"C/C++\", \"Basic\").")]
		public string LanguageID {
			get { return Properties["languageid"]; }
			set { Properties["languageid"] = value; }
		}
		#endregion
		#region Property: SupportedFileExtensions
		/// <summary>
		/// Holds the raw semicolon-separated list as assigned; SupportsFileExtension adds its own
		/// delimiters around it at lookup time.
		/// </summary>
		private string _SupportedFileExtensions;
		[Category("CodeRush"), Description("The file extensions supported by the parser (e.g., \".cs\", \".vb\", etc.). Separator two or more file extensions with semi-colons (\";\"). This property " +
			"is consulted when a plug-in needs to parse a file on disk.")]
		public string SupportedFileExtensions {
			get { return _SupportedFileExtensions; }
			// The field keeps the raw value, while Properties receives a copy wrapped in
			// semicolons. Example: ".cs;.vb" is stored there as ";.cs;.vb;", so a bounded search
			// works on that entry as well. Null or empty is written as an empty string rather than
			// ";;".
			set {
				_SupportedFileExtensions = value;
				if (value == null || value.Length == 0)
					Properties["supported_file_extensions"] = String.Empty;
				else
					Properties["supported_file_extensions"] = ';' + _SupportedFileExtensions + ';';
			}
		}
		#endregion
		#region Property: DotNetLanguageType
		/// <summary>
		/// Defaults to None, which the setter maps to an empty Properties entry rather than the
		/// enum name.
		/// </summary>
		private DotNetLanguageType _DotNetLanguageType = DotNetLanguageType.None;
		[Category("Language"), Description("Gets or sets the file DotNetLanguageType for the current language.")]
		public DotNetLanguageType DotNetLanguageType {
			get { return _DotNetLanguageType; }
			// None is written to Properties as an empty string; any other value is written as its
			// enum member name from ToString.
			set {
				_DotNetLanguageType = value;
				if (value == DotNetLanguageType.None)
					Properties["dotnet_language_type"] = String.Empty;
				else
					Properties["dotnet_language_type"] = value.ToString();
			}
		}
		#endregion
		#region Property:StatementTerminator
		/// <summary>
		/// This and the following descriptive properties are plain field-backed values with no
		/// validation and, unlike SupportedFileExtensions and DotNetLanguageType, no copy in
		/// Properties, so they are visible only through these accessors.
		/// </summary>
		private string _StatementTerminator;
		[Category("CodeRush"), Description("The character that terminates statements in this language. For example, in C#, the statement terminator would be \";\", for VB this field would be empty.")]
		public string StatementTerminator {
			get { return _StatementTerminator; }
			set { _StatementTerminator = value; }
		}
		#endregion
		#region Property:MemberAccessOperator
		private string _MemberAccessOperator;
		[Category("CodeRush"), Description("The character(s) that allow access to members of a struct, class or interface. For example, in C# and VB, the member access operator is the \".\" character.")]
		public string MemberAccessOperator {
			get { return _MemberAccessOperator; }
			set { _MemberAccessOperator = value; }
		}
		#endregion
		#region Property:LineContinuationCharacter
		private string _LineContinuationCharacter;
		[Category("CodeRush"), Description("Gets or sets line continuation character for the active language (e.g., \"_\" in VB).")]
		public string LineContinuationCharacter {
			get { return _LineContinuationCharacter; }
			set { _LineContinuationCharacter = value; }
		}
		#endregion
		#region Property:PointerAccessOperator
		private string _PointerAccessOperator;
		[Category("CodeRush"), Description("The character(s) that allow access via pointer to members of a struct, class or interface.")]
		public string PointerAccessOperator {
			get { return _PointerAccessOperator; }
			set { _PointerAccessOperator = value; }
		}
		#endregion
		#region Property:TypeAccessOperator
		private string _TypeAccessOperator;
		[Category("CodeRush"), Description("The character(s) that allow access to the nested elements of type.")]
		public string TypeAccessOperator {
			get { return _TypeAccessOperator; }
			set { _TypeAccessOperator = value; }
		}
		#endregion
		#region Property:ClassInstanceKeyword
		private string _ClassInstanceKeyword;
		[Category("CodeRush"), Description("Gets or sets the keyword that allow access to the current instance of a class inside methods. For example, in C# the class instance keyword is \"this\".")]
		public string ClassInstanceKeyword {
			get { return _ClassInstanceKeyword; }
			set { _ClassInstanceKeyword = value; }
		}
		#endregion
		#region Property:BaseInstanceKeyword
		private string _BaseInstanceKeyword;
		[Category("CodeRush"), Description("Gets or sets the keyword that allow access to the base instance of a class inside methods. For example, in C# the class instance keyword is \"base\".")]
		public string BaseInstanceKeyword {
			get { return _BaseInstanceKeyword; }
			set { _BaseInstanceKeyword = value; }
		}
		#endregion
		#region Property: IsCaseSensitive
		/// <summary>
		/// Defaults to false, so a derived extension for a case-sensitive language has to set it
		/// explicitly.
		/// </summary>
		private bool _IsCaseSensitive;
		[Category("CodeRush"), Description("Set this property to true if the language is case-sensitive. For example, in C# this is true, while in VB it is false.")]
		public bool IsCaseSensitive {
			get { return _IsCaseSensitive; }
			set { _IsCaseSensitive = value; }
		}
		#endregion
		#region Property: SupportsVisibilitySections
		private bool _SupportsVisibilitySections;
		[Category("Language"), Description("Set this to true if this language supports visibility sections."), DefaultValue(false)]
		public bool SupportsVisibilitySections {
			get { return _SupportsVisibilitySections; }
			set { _SupportsVisibilitySections = value; }
		}
		#endregion
		#region Property: RegionKeywords
		/// <summary>
		/// Initialized to a new instance, so the getter returns an object unless null is assigned.
		/// Content serialization makes the designer write out the members of this object instead of
		/// replacing the object itself.
		/// </summary>
		private RegionKeywords _RegionKeywords = new RegionKeywords();
		[Category("Keywords"), Description("Gets or sets the keywords that delimit the start and end of a hidden region in this language.")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public RegionKeywords RegionKeywords {
			get { return _RegionKeywords; }
			set { _RegionKeywords = value; }
		}
		#endregion
		#region Property:SingleLineCommentBegin
		/// <summary>
		/// Left null by default; readers have to treat null and empty as the same thing, as the
		/// description asks for blank when unsupported.
		/// </summary>
		private string _SingleLineCommentBegin;
		[Category("Language"), Description("The character or characters used to delimit a single-line comment. If this language does not support single-line comments, leave this property blank.")]
		public string SingleLineCommentBegin {
			get { return _SingleLineCommentBegin; }
			set { _SingleLineCommentBegin = value; }
		}
		#endregion
		#region Property:XMLDocCommentBegin
		private string _XMLDocCommentBegin;
		[Category("Language"), Description("The character or characters used to delimit a XML doc comment. If this language does not support XML doc comments, leave this property blank.")]
		public string XMLDocCommentBegin {
			get { return _XMLDocCommentBegin; }
			set { _XMLDocCommentBegin = value; }
		}
		#endregion
		#region Property:XMLMultilineDocCommentBegin
		private string _XMLMultilineDocCommentBegin;
		[Category("Language"), Description("The character or characters used to delimit a multiline XML doc comment. If this language does not support multiline XML doc comments, leave this property blank.")]
		public string XMLMultilineDocCommentBegin {
			get { return _XMLMultilineDocCommentBegin; }
			set { _XMLMultilineDocCommentBegin = value; }
		}
		#endregion
		#region Property:XMLMultilineDocCommentEnd
		private string _XMLMultilineDocCommentEnd;
		[Category("Language"), Description("The character or characters used to delimit the end of multiline XML doc comment. If this language does not support multiline XML doc comments, leave this property blank.")]
		public string XMLMultilineDocCommentEnd {
			get { return _XMLMultilineDocCommentEnd; }
			set { _XMLMultilineDocCommentEnd = value; }
		}
		#endregion
		#region Property: SupportsNestedNamespaceSearch
		/// <summary>
		/// Defaults to true, as do SupportsTypes and SupportsImplicitImplementationRename; most
		/// other capability flags here default to false.
		/// </summary>
		private bool _SupportsNestedNamespaceSearch = true;
		[Category("Language"), Description("Set this to true if language supports searching of the nested namespaces.")]
		public bool SupportsNestedNamespaceSearch {
			get { return _SupportsNestedNamespaceSearch; }
			set { _SupportsNestedNamespaceSearch = value; }
		}
		#endregion
		#region Property: SupportsTypes
		/// <summary>
		/// Defaults to true, so a language without type declarations has to turn it off.
		/// </summary>
		private bool _SupportsTypes = true;
		[Category("Language"), Description("Set this to true if language supports type declarations")]
		public bool SupportsTypes {
			get { return _SupportsTypes; }
			set { _SupportsTypes = value; }
		}
		#endregion
		#region Property: SupportsParenslessCalls
		/// <summary>
		/// Defaults to false like most flags in this group.
		/// </summary>
		private bool _SupportsParenslessCalls;
		[Category("Language"), Description("Set this to true if language supports method calls without parens.")]
		public bool SupportsParenslessCalls {
			get { return _SupportsParenslessCalls; }
			set { _SupportsParenslessCalls = value; }
		}
		#endregion
		#region Property: SupportsRootNamespace
		private bool _SupportsRootNamespace;
		[Category("Language"), Description("Set this to true if language supports root namespace feature.")]
		public bool SupportsRootNamespace {
			get { return _SupportsRootNamespace; }
			set { _SupportsRootNamespace = value; }
		}
		#endregion
		#region Property:SupportsMultiLineComments
		private bool _SupportsMultiLineComments;
		[Category("Language"), Description("Set this to true if language supports multi line comments.")]
		public bool SupportsMultiLineComments {
			get { return _SupportsMultiLineComments; }
			set { _SupportsMultiLineComments = value; }
		}
		#endregion
		#region Property: SupportsTernaryExpressions
		private bool _SupportsTernaryExpressions;
		[Category("Language"), Description("Set this to true if this language supports ternary expressions."), DefaultValue(false)]
		public bool SupportsTernaryExpressions {
			get { return _SupportsTernaryExpressions; }
			set { _SupportsTernaryExpressions = value; }
		}
		#endregion
		#region Property: SupportsDecoupledForeachDeclaration
		private bool _SupportsDecoupledForeachDeclaration;
		[Category("Language"), Description("Set this to true if language supports a decoupled declaration of the foreach iteration variable.")]
		public bool SupportsDecoupledForeachDeclaration {
			get { return _SupportsDecoupledForeachDeclaration; }
			set { _SupportsDecoupledForeachDeclaration = value; }
		}
		#endregion
		#region Property: SupportsOutParameters
		private bool _SupportsOutParameters;
		[Category("Language"), Description("Set this to true if language supports out parameters.")]
		public bool SupportsOutParameters {
			get { return _SupportsOutParameters; }
			set { _SupportsOutParameters = value; }
		}
		#endregion
		#region Property: SupportsImplicitImplementationRename
		/// <summary>
		/// Defaults to true, like SupportsNestedNamespaceSearch and SupportsTypes.
		/// </summary>
		private bool _SupportsImplicitImplementationRename = true;
		[Category("Language"), Description("Set this to true if language supports implicit implementation rename.")]
		public bool SupportsImplicitImplementationRename {
			get { return _SupportsImplicitImplementationRename; }
			set { _SupportsImplicitImplementationRename = value; }
		}
		#endregion
		#region Property: SupportsObjectCreationFromMethod
		private bool _SupportsObjectCreationFromMethod;
		[Category("Language"), Description("Set this to true if language supports creation of the new objects using method declaration.")]
		public bool SupportsObjectCreationFromMethod {
			get { return _SupportsObjectCreationFromMethod; }
			set { _SupportsObjectCreationFromMethod = value; }
		}
		#endregion
		#region Property: SupportsRootMembers
		private bool _SupportsRootMembers;
		[Category("Language"), Description("Set this to true if language supports location of the methods directly inside of the files and namespaces.")]
		public bool SupportsRootMembers {
			get { return _SupportsRootMembers; }
			set { _SupportsRootMembers = value; }
		}
		#endregion
		#region Property: SupportsNestedLanguages
		private bool _SupportsNestedLanguages;
		[Category("Language"), Description("Set this to true if language supports nested languages.")]
		public bool SupportsNestedLanguages {
			get { return _SupportsNestedLanguages; }
			set { _SupportsNestedLanguages = value; }
		}
		#endregion
		#region Property: SupportsPrototypesAndImplementions
		/// <summary>
		/// The field and property use the Implementations spelling; an obsolete alias with the
		/// older spelling at the end of the class forwards to this property.
		/// </summary>
		private bool _SupportsPrototypesAndImplementations;
		[Category("Language"), Description("Returns true if the given language supports prototypes and implementations.")]
		public bool SupportsPrototypesAndImplementations {
			get { return _SupportsPrototypesAndImplementations; }
			set { _SupportsPrototypesAndImplementations = value; }
		}
		#endregion
		#region Property: SupportsAutoImplementedPropertyAccessorVisibility
		private bool _SupportsAutoImplementedPropertyAccessorVisibility;
		[Category("Language"), Description("Returns true if the given language supports a visibility keyword for auto-implemented properties.")]
		public bool SupportsAutoImplementedPropertyAccessorVisibility {
			get { return _SupportsAutoImplementedPropertyAccessorVisibility; }
			set { _SupportsAutoImplementedPropertyAccessorVisibility = value; }
		}
		#endregion
		#region Property: SupportsMacroses
		private bool _SupportsMacroses;
		[Category("Language"), Description("Returns true if the given language supports work with macroses.")]
		public bool SupportsMacroses {
			get { return _SupportsMacroses; }
			set { _SupportsMacroses = value; }
		}
		#endregion
		#region Property: SupportsWithStatement
		private bool _SupportsWithStatement;
		[Category("Language"), Description("Returns true if the given language supports with statements.")]
		public bool SupportsWithStatement {
			get { return _SupportsWithStatement; }
			set { _SupportsWithStatement = value; }
		}
		#endregion
		#region SupportsConstantDeclarations
		private bool _SupportsConstantDeclarations;
		[Category("Language"), Description("Returns true if the given language supports constant declarations.")]
		public bool SupportsConstantDeclarations {
			get { return _SupportsConstantDeclarations; }
			set { _SupportsConstantDeclarations = value; }
		}
		#endregion
		#region Property: SupportsCLRSettings
		private bool _SupportsCLRSettings;
		[Category("Language"), Description("Returns true if the given language supports CLR settings.")]
		public bool SupportsCLRSettings {
			get { return _SupportsCLRSettings; }
			set { _SupportsCLRSettings = value; }
		}
		#endregion
		#region SupportsImplicitPointers
		private bool _SupportsImplicitPointers;
		[Category("Language"), Description("Returns true if the given language supports implicit pointer declarations, e.g. C# or VB language. C++ language requires explicit pointers.")]
		public bool SupportsImplicitPointers {
			get { return _SupportsImplicitPointers; }
			set { _SupportsImplicitPointers = value; }
		}
		#endregion
		#region SupportsIncrementalParsing
		private bool _SupportsIncrementalParsing;
		[Category("Language"), Description("Returns true if the given language supports incremental parsing.")]
		public bool SupportsIncrementalParsing {
			get { return _SupportsIncrementalParsing; }
			set { _SupportsIncrementalParsing = value; }
		}
		#endregion
		#region Property: HasSerialMembersOrder
		private bool _HasSerialMembersOrder;
		[Category("Language"), Description("Set this to true if language has serial members order.")]
		public bool HasSerialMembersOrder {
			get { return _HasSerialMembersOrder; }
			set { _HasSerialMembersOrder = value; }
		}
		#endregion
		#region Property: VariableModifier
		/// <summary>
		/// Starts as an empty string rather than null, so readers can concatenate it without a null
		/// check unless null is assigned later.
		/// </summary>
		private string _VariableModifier = string.Empty;
		[Category("Language"), Description("Defines modifier for the variable declaraions.")]
		public string VariableModifier {
			get { return _VariableModifier; }
			set { _VariableModifier = value; }
		}
		#endregion
		#region Property: DeclaresTypeBeforeName
		/// <summary>
		/// Defaults to true, so a language that writes the name before the type has to set it to
		/// false.
		/// </summary>
		private bool _DeclaresTypeBeforeName = true;
		[Category("Language"), Description("Set this to true if language declares type before name in declarations (variables, parameters ...).")]
		public bool DeclaresTypeBeforeName {
			get { return _DeclaresTypeBeforeName; }
			set { _DeclaresTypeBeforeName = value; }
		}
		#endregion
		#region Property: CheckBaseMemberVirtualModifier
		/// <summary>
		/// Defaults to true; a plain flag with no logic in this class.
		/// </summary>
		private bool _CheckBaseMemberVirtualModifier = true;
		[Category("Language"), Description("Returns true if current language has serial members order.")]
		public bool CheckBaseMemberVirtualModifier {
			get { return _CheckBaseMemberVirtualModifier; }
			set { _CheckBaseMemberVirtualModifier = value; }
		}
		#endregion
		#region Property: SupportsFileBuildAction
		private bool _SupportsFileBuildAction;
		[Category("Language"), Description("Returns true if current language supports file build action.")]
		public bool SupportsFileBuildAction {
			get { return _SupportsFileBuildAction; }
			set { _SupportsFileBuildAction = value; }
		}
		#endregion
		#region Property: SupportsFormatRegion
		/// <summary>
		/// This and the following Supports... properties are computed from whether the matching
		/// event has at least one handler. They change as handlers attach or detach, which is why
		/// they are hidden from the property grid and excluded from designer serialization.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsFormatRegion { get { return FormatRegion != null; } }
		#endregion
		#region Property: SupportsCheckKeyword
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsCheckKeyword { get { return CheckKeyword != null; } }
		#endregion
		#region Property: SupportsCheckKeywordElement
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsCheckKeywordElement { get { return CheckKeywordElement != null; } }
		#endregion
		#region Property: SupportsCheckNumber
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsCheckNumber { get { return CheckNumber != null; } }
		#endregion
		#region Property: SupportsCheckBuiltInType
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsCheckBuiltInType { get { return CheckBuiltInType != null; } }
		#endregion
		#region Property: SupportsUsingDirective
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsUsingDirective { get { return FormatUsingDirective != null; } }
		#endregion
		#region Property: SupportsGetEscapedString
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsGetEscapedString { get { return GetEscapedString != null; } }
		#endregion
		#region Property: SupportsParser
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsParser { get { return GetParser != null; } }
		#endregion
		#region Property: SupportsCodeDomProvider
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsCodeDomProvider { get { return GetCodeDomProvider != null; } }
		#endregion
		#region Property: SupportsGetSimpleTypeName
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsGetSimpleTypeName { get { return GetSimpleTypeName != null; } }
		#endregion
		#region Property: SupportsGetBinaryOperatorType
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsGetBinaryOperatorType { get { return GetBinaryOperatorType != null; } }
		#endregion
		#region Property: SupportsGetBuiltInTypeWideningConversionTable
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsGetBuiltInTypeWideningConversionTable { get { return GetBuiltInTypeWideningConversionTable != null; } }
		#endregion
		#region Property: SupportsGetBuiltInTypeNarrowingConversionTable
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsGetBuiltInTypeNarrowingConversionTable { get { return GetBuiltInTypeNarrowingConversionTable != null; } }
		#endregion
		#region Property: SupportsGetNullReferenceExpression
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsGetNullReferenceExpression { get { return GetNullReferenceExpression != null; } }
		#endregion
		#region Property: SupportsGetObjectTypeReferenceExpression
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsGetObjectTypeReferenceExpression { get { return GetObjectTypeReferenceExpression != null; } }
		#endregion
		#region Property: SupportsGetTypeParameterInitializer
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsGetTypeParameterInitializer { get { return GetTypeParameterInitializer != null; } }
		#endregion
		#region Property: SupportsGetFullTypeName
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsGetFullTypeName { get { return GetFullTypeName != null; } }
		#endregion
		#region Property: SupportsVisibility
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsVisibility { get { return GetVisibility != null; } }
		#endregion
		#region Property: SupportsVariableRemoveRanges
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsVariableRemoveRanges { get { return GetVariableRemoveRanges != null; } }
		#endregion
		#region Property: SupportsCreateLanguageElement
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsCreateLanguageElement { get { return CreateLanguageElement != null; } }
		#endregion
		#region Property: SupportsCodeGeneration
		/// <summary>
		/// This tests only GetCodeGenerator. OnGetElementBuilder checks GetElementBuilder itself.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsCodeGeneration { get { return GetCodeGenerator != null; } }
		#endregion
		#region Property: SupportsExpressionCodeGeneration
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsExpressionCodeGeneration { get { return GetExpressionCodeGenerator != null; } }
		#endregion
		#region Property: SupportsXmlCodeGeneration
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsXmlCodeGeneration { get { return GetXmlCodeGenerator != null; } }
		#endregion
		#region Property: SupportsLanguageElementCodeGeneration
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsLanguageElementCodeGeneration { get { return GetLanguageElementCodeGenerator != null; } }
		#endregion
		#region Property: SupportsGetBlockNecessityInformation
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsGetBlockNecessityInformation { get { return GetBlockNecessityInformation != null; } }
		#endregion
		#region Property: SupportsCodeFolding
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsCodeFolding { get {
				// Both folding events must be handled. With only one attached, folding is reported
				// as unsupported, and both folding On... methods return their defaults without
				// calling the handler that is present.
				return GetLanguageElementIsCollapsible != null && GetLanguageElementCollapsibleRange != null;
			} }
		#endregion
		#region Property: SupportsDefaultAssemblyReferences
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsDefaultAssemblyReferences { get { return GetDefaultAssemblyReferences != null; } }
		#endregion
		#region Property: SupportsIdentifierFromKeyword
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsIdentifierFromKeyword { get { return GetIdentifierFromKeyword != null; } }
		#endregion
		#region Property: SupportsGetImplementsCode
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsGetImplementsCode { get { return GetImplementsCode != null; } }
		#endregion
		#region Property: SupportsGetHexadecimalValuePresentation
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsGetHexadecimalValuePresentation { get { return GetHexadecimalValuePresentation != null; } }
		#endregion
		#region Property: SupportsGetMacroExpansion
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsGetMacroExpansion { get { return GetMacroExpansion != null; } }
		#endregion
		#region Property: SupportsGetContinueStatement
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsGetContinueStatement { get { return GetContinueStatement != null; } }
		#endregion
		#region Property: SupportsGetSealedKeyword
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsGetSealedKeyword { get { return GetSealedKeyword != null; } }
		#endregion
		#region Property: SupportsGetTokens
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsGetTokens { get { return GetTokens != null; } }
		#endregion
		#region Property: SupportsGetTokenCategory
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsGetTokenCategory { get { return GetTokenCategory != null; } }
		#endregion
		#region Property: SupportsCheckProject
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsCheckProject { get { return CheckProject != null; } }
		#endregion
		#region Property: SupportsProjectLoader
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsProjectLoader { get { return GetProjectLoader != null; } }
		#endregion
		#region Property: SupportsImplementInterface
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsImplementInterface { get { return ImplementInterface != null; } }
		#endregion
		#region Property: SupportsInheritType
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsInheritType { get { return InheritType != null; } }
		#endregion
		#region Property: SupportsGetElementFullName
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsGetElementFullName { get { return GetElementFullName != null; } }
		#endregion
		#region Property: SupportsGetTypeSuffix
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsGetTypeSuffix { get { return GetTypeSuffix != null; } }
		#endregion
		#region Property: SupportsGetDefaultValueExpression
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsGetDefaultValueExpression { get { return GetDefaultValueExpression != null; } }
		#endregion
		#region Property: SupportsNeedChangeLanguage
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsNeedChangeLanguage { get { return NeedChangeLanguage != null; } }
		#endregion
		#region Property: SupportsNeedPopulateArrayWithInitialValues
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsNeedPopulateArrayWithInitialValues { get { return NeedPopulateArrayWithInitialValues != null; } }
		#endregion
		#region Property:SupportsGetActiveLanguageID
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsGetActiveLanguageID { get { return GetActiveLanguageID != null; } }
		#endregion
		#region Property: SupportsCheckNativeType
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsCheckNativeType { get { return CheckNativeType != null; } }
		#endregion
		#region Property: SupportsCheckExtensionMethod
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsCheckExtensionMethod { get { return CheckIsExtensionMethod != null; } }
		#endregion
		#region Property: SupportsAddTypeSuffix
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsAddTypeSuffix { get { return AddTypeSuffix != null; } }
		#endregion
		#region Property: SupportsGetOverloadableOperatorName
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool SupportsGetOverloadableOperatorName { get { return GetOverloadableOperatorName != null; } }
		#endregion

		//handlers
		#region ChangeElementSectionVisibility
		[Category("DXCore"), Description("Handle this event when language supports visibility sections.")]
		public event ChangeElementSectionVisibilityEventHandler ChangeElementSectionVisibility;
		#endregion
		#region CheckKeyword
		/// <summary>
		/// Events here are multicast. When a delegate returns a value, invoking it yields only the
		/// last handler's return. With ref parameters, each handler sees what the previous one
		/// wrote, so the order of attachment decides the outcome when more than one extension
		/// handler is attached.
		/// </summary>
		[Category("DXCore"), Description("Handle this event to check if the passed string is a legal keyword.")]
		public event CheckKeywordEventHandler CheckKeyword;
		#endregion
		#region CheckKeywordElement
		public event CheckKeywordElementEventHandler CheckKeywordElement;
		#endregion
		#region CheckNumber
		[Category("DXCore"), Description("Handle this event to check if the passed string is a legal number.")]
		public event CheckNumberEventHandler CheckNumber;
		#endregion
		#region CheckBuiltInType
		[Category("DXCore"), Description("Handle this event to check if the passed string is a legal built in simple type name.")]
		public event CheckBuiltInTypeEventHandler CheckBuiltInType;
		#endregion
		#region CheckProject
		[Category("DXCore"), Description("Handle this event to check if the passed project is supported by language extension.")]
		public event CheckProjectEventHandler CheckProject;
		#endregion
		#region FormatRegion
		/// <summary>
		/// Raised by OnFormatRegion with ref header and footer, so a handler fills or edits them in
		/// place.
		/// </summary>
		[Category("DXCore"), Description("Handle this event to format a region header and footer given its caption.")]
		public event FormatRegionEventHandler FormatRegion;
		#endregion
		#region FormatUsingDirective
		[Category("DXCore"), Description("Handle this event to return a using directive (C#) or imports statement (VB) for the specified namespace (e.g., \"using System.IO;\" or \"Imports System.IO\").")]
		public event FormatUsingDirectiveEventHandler FormatUsingDirective;
		#endregion
		#region GetEscapedString
		[Category("DXCore"), Description("Handle this event to process a string value and return an escaped string value. E.g., in C#, turn \\r characters into carriage-returns.")]
		public event EscapedStringEventHandler GetEscapedString;
		#endregion
		#region GetParser
		/// <summary>
		/// The handler supplies the parser through a ref parameter; OnGetParser does not reset it,
		/// so the caller's initial value survives when nobody answers.
		/// </summary>
		[Category("DXCore"), Description("Handle this event to return a descendant of DevExpress.CodeRush.StructuralParser.ParserBase capable of parsing this extension's language.")]
		public event GetParserEventHandler GetParser;
		#endregion
		#region GetCodeDomProvider
		[Category("DXCore"), Description("Handle this event to return a descendant of CodeDomProvider for this language extension.")]
		public event GetCodeDomProviderEventHandler GetCodeDomProvider;
		#endregion
		#region GetSimpleTypeName
		/// <summary>
		/// Without a handler, OnGetSimpleTypeName returns the full name unchanged.
		/// </summary>
		[Category("DXCore"), Description("Handle this event to convert a full type name (e.g., \"System.Boolean\") to a simple type alias defined by this language (e.g., \"bool\" in C# or \"Boolean\" in VB).")]
		public event GetSimpleTypeNameEventHandler GetSimpleTypeName;
		#endregion
		#region GetBinaryOperatorType
		[Category("DXCore"), Description("Handle this event to return binary operator type name for the given left and right types.")]
		public event GetBinaryOperatorTypeEventHandler GetBinaryOperatorType;
		#endregion
		#region GetBuiltInTypeNarrowingConversionTable
		[Category("DXCore"), Description("Handle this event to get narrowing conversion table for the builtin types.")]
		public event GetBuiltInTypeNarrowingConversionTableEventHandler GetBuiltInTypeNarrowingConversionTable;
		#endregion
		#region GetBuiltInTypeWideningConversionTable
		[Category("DXCore"), Description("Handle this event to get widening conversion table for the builtin types.")]
		public event GetBuiltInTypeWideningConversionTableEventHandler GetBuiltInTypeWideningConversionTable;
		#endregion
		#region GetFullTypeName
		[Category("DXCore"), Description("Handle this event to convert a simple type name (e.g., \"boolean\") to a full type alias defined by this language (e.g., \"System.Boolean\").")]
		public event GetFullTypeNameEventHandler GetFullTypeName;
		#endregion
		#region GetVisibility
		[Category("DXCore"), Description("Handle this event to specify the names of visibilities (e.g., \"public\") and whether or not they are supported by this language.")]
		public event GetVisibilityEventHandler GetVisibility;
		#endregion
		#region GetCaretLocation
		/// <summary>
		/// Has no Supports... property; OnGetCaretLocation reports Unknown when it is unhandled.
		/// </summary>
		[Category("DXCore"), Description("Handle this event to specify where the caret is located: in comment, in string etc.")]
		public event GetCaretLocationEventHandler GetCaretLocation;
		#endregion
		#region CreateLanguageElement
		/// <summary>
		/// Handlers receive an args object and set its Result; OnCreateLanguageElement copies
		/// Result back after all handlers have run.
		/// </summary>
		[Category("DXCore"), Description("Handle this event to create language element for particular language.")]
		public event CreateLanguageElementEventHandler CreateLanguageElement;
		#endregion
		#region GetVariableRemoveRanges
		[Category("DXCore"), Description("Handle this event to specify the source range of the variable.")]
		public event GetVariableRemoveRangesEventHandler GetVariableRemoveRanges;
		#endregion
		#region GetCodeGenerator
		[Category("Code Generation"), Description("Handle this event to return a descendant of DevExpress.CodeRush.StructuralParser.CodeGen capable of generating code for language elements.")]
		public event GetCodeGeneratorEventHandler GetCodeGenerator;
		#endregion
		#region GetElementBuilder
		/// <summary>
		/// OnGetElementBuilder gates on this event directly; SupportsCodeGeneration does not
		/// consider it.
		/// </summary>
		[Category("Code Generation"), Description("Handle this event to return a custom descendant of DevExpress.CodeRush.StructuralParser.ElementBuilder capable of generating LanguageElement trees.")]
		public event GetElementBuilderEventHandler GetElementBuilder;
		#endregion
		#region GetExpressionCodeGeneratorr
		[Category("Code Generation"), Description("Handle this event to return a descendant of DevExpress.CodeRush.StructuralParser.ExpressionCodeGenBase capable of generating code for language expressions.")]
		public event GetExpressionCodeGeneratorEventHandler GetExpressionCodeGenerator;
		#endregion
		#region GetXmlCodeGenerator
		[Category("Code Generation"), Description("Handle this event to return a descendant of DevExpress.CodeRush.StructuralParser.XmlCodeGenBase capable of generating code for language expressions.")]
		public event GetXmlCodeGeneratorEventHandler GetXmlCodeGenerator;
		#endregion
		#region GetLanguageElementCodeGenerator
		[Category("Code Generation"), Description("Handle this event to return a descendant of DevExpress.CodeRush.StructuralParser.LanguageElementCodeGenBase capable of generating code for language expressions.")]
		public event GetLanguageElementCodeGeneratorEventHandler GetLanguageElementCodeGenerator;
		#endregion
		#region GetCodeBlockStart
		[Category("DXCore"), Description("Handle this event to return a start point of code block for the given element.")]
		public event GetCodeBlockStartEventHandler GetCodeBlockStart;
		#endregion
		#region GetBlockNecessityInformation
		[Category("DXCore"), Description("Handle this event to return information about the block adding nesessity for the given statement after inserting the new LanguageElement.")]
		public event GetBlockNecessityInformationEventHandler GetBlockNecessityInformation;
		#endregion
		#region GetLanguageElementIsCollapsible
		/// <summary>
		/// Must be handled together with GetLanguageElementCollapsibleRange; SupportsCodeFolding
		/// requires both.
		/// </summary>
		[Category("Code folding"), Description("Handle this event to inform the DXCore if a LanguageElement can be collapsed or not. Don't handle event if your language does not support code-folding.")]
		public event GetLanguageElementIsCollapsibleEventHandler GetLanguageElementIsCollapsible;
		#endregion
		#region GetLanguageElementCollapsibleRange
		[Category("Code folding"), Description("Handle this event to return a DevExpress.CodeRush.StructuralParser.SourceRange representing the block of code that is collapsible for the specified LanguageElement.")]
		public event GetLanguageElementCollapsibleRangeEventHandler GetLanguageElementCollapsibleRange;
		#endregion
		#region GetDefaultAssemblyReferences
		[Category("Assembly References"), Description("Handle this event to supply a collection of assembly names that should be referenced into a project by default.")]
		public event GetDefaultAssemblyReferencesEventHandler GetDefaultAssemblyReferences;
		#endregion
		#region GetIdentifierFromKeyword
		[Category("DXCore"), Description("Handle this event to get identifier from the given keyword.")]
		public event GetIdentifierFromKeywordEventHandler GetIdentifierFromKeyword;
		#endregion
		#region RemoveKeywordEscapeCharactersFromIdentifier
		/// <summary>
		/// Raised by OnRemoveKeywordEscapeCharactersFromIdentifier, which edits the identifier in
		/// place through a ref parameter.
		/// </summary>
		[Category("DXCore"), Description("Handle this event to remove keyword escape characters from the given identifier.")]
		public event RemoveKeywordEscapeCharactersFromIdentifierEventHandler RemoveKeywordEscapeCharactersFromIdentifier;
		#endregion
		#region GetImplementsCode
		/// <summary>
		/// The handler returns the code text directly; OnGetImplementsCode stores it in an out
		/// parameter.
		/// </summary>
		[Category("DXCore"), Description("Handle this to implement code from the given interface.")]
		public event GetImplementsCodeEventHandler GetImplementsCode;
		#endregion
		#region GetHexadecimalValuePresentation
		[Category("DXCore"), Description("Handle this event to get a hexadecimal value presentation.")]
		public event GetHexadecimalValuePresentationEventHandler GetHexadecimalValuePresentation;
		#endregion
		#region GetMacroExpansion
		[Category("DXCore"), Description("Handle this to get macro expansion in the specified file.")]
		public event GetMacroExpansionEventHandler GetMacroExpansion;
		#endregion
		#region GetContinueStatement
		[Category("DXCore"), Description("Handle this event to supply continue statement code.")]
		public event GetContinueStatementEventHandler GetContinueStatement;
		#endregion
		#region GetSealedKeyword
		[Category("DXCore"), Description("Handle this event to supply sealed keyword code.")]
		public event GetSealedKeywordEventHandler GetSealedKeyword;
		#endregion
		#region GetTokens
		[Category("DXCore"), Description("Handle this event to supply tokens for the given text.")]
		public event GetTokensEventHandler GetTokens;
		#endregion
		#region GetTokenCategory
		[Category("DXCore"), Description("Handle this event to supply token category for the given token.")]
		public event GetTokenCategoryEventHandler GetTokenCategory;
		#endregion
		#region GetNullReferenceExpression
		[Category("DXCore"), Description("Handle this event to return a null expression for reference type.")]
		public event GetNullReferenceExpressionEventHandler GetNullReferenceExpression;
		#endregion
		#region GetObjectTypeReferenceExpression
		[Category("DXCore"), Description("Handle this event to return an onject type reference expression.")]
		public event GetObjectTypeReferenceExpressionEventHandler GetObjectTypeReferenceExpression;
		#endregion
		#region GetTypeParameterInitializer
		[Category("DXCore"), Description("Handle this event to return a default type parameter initializer.")]
		public event GetTypeParameterInitializerEventHandler GetTypeParameterInitializer;
		#endregion
		#region GetProjectLoader
		[Category("DXCore"), Description("Handle this event to supply project loader for the language.")]
		public event GetProjectLoaderEventHandler GetProjectLoader;
		#endregion
		#region ImplementInterface
		[Category("DXCore"), Description("Handle this event to implement given interface for the given type.")]
		public event ImplementInterfaceEventHandler ImplementInterface;
		#endregion
		#region InheritType
		[Category("DXCore"), Description("Handle this event to inherit specified type for the given type.")]
		public event InheritTypeEventHandler InheritType;
		#endregion
		#region GetElementFullName
		[Category("DXCore"), Description("Handle this event to provide full name for the given element.")]
		public event GetElementFullNameEventHandler GetElementFullName;
		#endregion
		#region ProvideLinkClient
		/// <summary>
		/// Read only by GetLinkClient, which takes the first non-null client and caches it, so
		/// later handlers and later attachments are ignored once a client is resolved.
		/// </summary>
		[Category("DXCore"), Description("Handle this event to provide an instance of an object implementing ILinkClient that is used to support standard linked identifiers.")]
		public event ProvideLinkClientEventHandler ProvideLinkClient;
		#endregion
		#region ProvideTypeLinkClient
		[Category("DXCore"), Description("Handle this event to provide an instance of an object implementing ITypeLinkClient that is used to support type-aware linked identifiers.")]
		public event ProvideTypeLinkClientEventHandler ProvideTypeLinkClient;
		#endregion
		#region ProvideTextLinkClient
		[Category("DXCore"), Description("Handle this event to provide an instance of an object implementing ITextLinkClient that is used to support text linked identifiers.")]
		public event ProvideTextLinkClientEventHandler ProvideTextLinkClient;
		#endregion
		#region GetTypeSuffix event
		[Category("DXCore"), Description("Handle this event to provide suffix for the given type.")]
		public event GetTypeSuffixEventHandler GetTypeSuffix;
		#endregion
		#region GetDefaultValueExpression
		[Category("DXCore"), Description("Handle this event to provide default value expression for the given primitive expression.")]
		public event GetDefaultValueExpressionHandler GetDefaultValueExpression;
		#endregion
		#region GetNullCheckExpression
		/// <summary>
		/// OnGetNullCheckExpression skips this event for a null or empty value name.
		/// </summary>
		[Category("DXCore"), Description("Handle this event to provide expression for empty reference check.")]
		public event GetNullCheckExpressionHandler GetNullCheckExpression;
		#endregion
		#region CheckNativeType
		[Category("DXCore"), Description("Handle this event to check if the passed type declaration is native.")]
		public event CheckNativeTypeEventHandler CheckNativeType;
		#endregion
		#region CheckExtensionMethod
		/// <summary>
		/// Marked obsolete. SupportsCheckExtensionMethod tests CheckIsExtensionMethod, and
		/// OnCheckExtensionMethod raises only CheckIsExtensionMethod, so a handler attached here is
		/// never called by this class.
		/// </summary>
		[Category("DXCore"), Description("Handle this event to check if the passed method is extension."), Obsolete("Use CheckIsExtensionMethod event")]
		public event CheckExtensionMethodEventHandler CheckExtensionMethod;
		#endregion
		#region CheckIsExtensionMethod
		/// <summary>
		/// Handlers receive this extension as sender and an args object whose Result they set; it
		/// is the event that SupportsCheckExtensionMethod and OnCheckExtensionMethod use.
		/// </summary>
		[Category("DXCore"), Description("Handle this event to check if the passed method is extension.")]
		public event CheckIsExtensionMethodEventHandler CheckIsExtensionMethod;
		#endregion
		#region NeedChangeLanguage
		[Category("DXCore"), Description("Handle this event to determine if it is necessary to change active language.")]
		public event NeedChangeLanguageHandler NeedChangeLanguage;
		#endregion
		#region GetActiveLanguageID
		[Category("DXCore"), Description("Handle this event to get active language ID.")]
		public event GetActiveLanguageIDHandler GetActiveLanguageID;
		#endregion
		#region AddTypeSuffix
		/// <summary>
		/// Called last in OnAddTypeSuffix, with both the original full type name and the already
		/// simplified name.
		/// </summary>
		[Category("DXCore"), Description("Handle this event to add type suffix for the given element and full type name.")]
		public event AddTypeSuffixEventHandler AddTypeSuffix;
		#endregion
		#region GetOverloadableOperatorName
		[Category("DXCore"), Description("Handle this event to return overloadable operator name for the given operator type.")]
		public event GetOverloadableOperatorNameEventHandler GetOverloadableOperatorName;
		#endregion
		#region NeedPopulateArrayWithInitialValues
		/// <summary>
		/// Without a handler, OnNeedPopulateArrayWithInitialValues answers false.
		/// </summary>
		[Category("DXCore"), Description("Handle this event to determine if it is necessary to populate array with initial values.")]
		public event NeedPopulateArrayWithInitialValuesHandler NeedPopulateArrayWithInitialValues;
		#endregion

		//subsribers
		#region NeedChangeLanguage
		protected virtual internal void OnNeedChangeLanguage(LanguageElement activeElement,
			SourcePoint caret, out bool result) {
			// Seeded with false, so an absent handler, or a handler that throws before returning,
			// yields false; with several handlers, the last one's return decides.
			result = false;
			if (NeedChangeLanguage == null) return;
			try {
				result = NeedChangeLanguage(activeElement, caret);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region NeedPopulateArrayWithInitialValues
		/// <summary>
		/// Same pattern: false when unhandled or when the handler throws, otherwise the last
		/// handler's return.
		/// </summary>
		virtual protected internal void OnNeedPopulateArrayWithInitialValues(out bool result) {
			result = false;
			if (NeedPopulateArrayWithInitialValues == null) return;
			try {
				result = NeedPopulateArrayWithInitialValues();
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region GetActiveLanguageID
		protected virtual internal void OnGetActiveLanguageID(IElement activeElement,
			SourcePoint caret, out string result) {
			// Starts from the active language ID so that callers get a usable value when there is
			// no handler. A handler's null or empty answer is replaced with the same value, and a
			// throwing handler leaves it untouched because the assignment never happens.
			result = CodeRush.Language.Active;
			if (GetActiveLanguageID == null) return;
			try {
				result = GetActiveLanguageID(activeElement, caret);
				if (CodeRush.StrUtil.IsNullOrEmpty(result))
					result = CodeRush.Language.Active;
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region ChangeElementSectionVisibility
		/// <summary>
		/// A null element short-circuits, so handlers never receive null.
		/// </summary>
		protected virtual internal void OnChangeElementSectionVisibility(AccessSpecifiedElement element, MemberVisibility newVisibility) {
			if (element == null || ChangeElementSectionVisibility == null) return;
			try {
				ChangeElementSectionVisibility(element, newVisibility);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region FormatRegion
		/// <summary>
		/// Header and footer are ref and not reset, so the caller's initial strings come back
		/// unchanged when nothing is attached. If a handler writes one of them and then throws,
		/// that partial write remains.
		/// </summary>
		protected virtual internal void OnFormatRegion(string caption, ref string header, ref string footer) {
			if (FormatRegion == null) return;
			try {
				FormatRegion(caption, ref header, ref footer);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region CheckKeyword
		/// <summary>
		/// Result is not reset here; the caller's initial value stands when there is no handler.
		/// IsKeyword passes false, so an unhandled event means not a keyword.
		/// </summary>
		protected virtual internal void OnCheckKeyword(string keyword, ref bool result) {
			if (CheckKeyword == null) return;
			try {
				CheckKeyword(keyword, ref result);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region CheckKeywordElement
		protected virtual internal void OnCheckKeywordElement(IElement element, ref bool result) {
			// Skips the handler for a null element as well as when nothing is attached, leaving
			// result as passed in.
			if (CheckKeywordElement == null || element == null) return;
			try {
				CheckKeywordElement(element, ref result);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region CheckNumber
		/// <summary>
		/// Same pass-through pattern: result keeps the caller's value unless a handler changes it.
		/// </summary>
		protected virtual internal void OnCheckNumber(string number, ref bool result) {
			if (CheckNumber == null) return;
			try {
				CheckNumber(number, ref result);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region CheckBuiltInType
		/// <summary>
		/// IsBuiltInType relies on this leaving false untouched when unhandled.
		/// </summary>
		protected virtual internal void OnCheckBuiltInType(string typeName, ref bool result) {
			if (CheckBuiltInType == null) return;
			try {
				CheckBuiltInType(typeName, ref result);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region CheckProject
		/// <summary>
		/// Passes the Visual Studio project object through unchanged; result keeps the caller's
		/// value when unhandled.
		/// </summary>
		protected virtual internal void OnCheckProject(EnvDTE.Project project, ref bool result) {
			if (CheckProject == null) return;
			try {
				CheckProject(project, ref result);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region FormatUsingDirective
		/// <summary>
		/// The caller's usingDirective comes back unchanged when there is no handler.
		/// </summary>
		protected virtual internal void OnFormatUsingDirective(string ns, ref string usingDirective) {
			if (FormatUsingDirective == null) return;
			try {
				FormatUsingDirective(ns, ref usingDirective);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region GetEscapedString
		/// <summary>
		/// The verbatim flag is forwarded so that the handler can apply the escaping rules for that
		/// string form; escapedValue keeps the caller's value when unhandled.
		/// </summary>
		protected virtual internal void OnGetEscapedString(string value, bool isVerbatim, ref string escapedValue) {
			if (GetEscapedString == null) return;
			try {
				GetEscapedString(value, isVerbatim, ref escapedValue);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region GetParser
		/// <summary>
		/// The parser reference is left as the caller passed it when no handler exists or when one
		/// throws before assigning.
		/// </summary>
		protected virtual internal void OnGetParser(ref DevExpress.CodeRush.StructuralParser.ParserBase parser) {
			if (GetParser == null) return;
			try {
				GetParser(ref parser);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region GetCodeDomProvider
		/// <summary>
		/// Same ref pattern as the parser: the provider stays as passed unless a handler replaces
		/// it.
		/// </summary>
		protected virtual internal void OnGetCodeDomProvider(ref CodeDomProvider provider) {
			if (GetCodeDomProvider == null) return;
			try {
				GetCodeDomProvider(ref provider);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region GetSimpleTypeName
		protected virtual internal void OnGetSimpleTypeName(string fullTypeName, ref string simpleTypeName) {
			// Seeding with the full name makes the unhandled case an identity mapping. Example:
			// "System.Boolean" is returned as "System.Boolean" unless a handler rewrites it, for
			// instance to "bool".
			simpleTypeName = fullTypeName;
			if (GetSimpleTypeName == null) return;
			try {
				GetSimpleTypeName(fullTypeName, ref simpleTypeName);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region GetBinaryOperatorType
		/// <summary>
		/// The result type is ref and not seeded here, so the caller decides what an unanswered
		/// query returns.
		/// </summary>
		protected virtual internal void OnGetBinaryOperatorType(DevExpress.CodeRush.StructuralParser.PrimitiveType first, PrimitiveType second, ref PrimitiveType type) {
			if (GetBinaryOperatorType == null) return;
			try {
				GetBinaryOperatorType(first, second, ref type);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region GetBuiltInTypeNarrowingConversionTable
		protected virtual internal void OnGetBuiltInTypeNarrowingConversionTable(out Hashtable conversionTable) {
			// Null means no table. It is what callers get when there is no handler, or the table
			// the handler wrote before throwing, since an out parameter aliases this variable.
			conversionTable = null;
			if (GetBuiltInTypeNarrowingConversionTable == null) return;
			try {
				GetBuiltInTypeNarrowingConversionTable(out conversionTable);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region GetBuiltInTypeWideningConversionTable
		protected virtual internal void OnGetBuiltInTypeWideningConversionTable(out Hashtable conversionTable) {
			// Same contract as the narrowing table: null when unhandled.
			conversionTable = null;
			if (GetBuiltInTypeWideningConversionTable == null) return;
			try {
				GetBuiltInTypeWideningConversionTable(out conversionTable);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region GetFullTypeName
		protected virtual internal void OnGetFullTypeName(string simpleName, ref string fullName) {
			// Seeded with the simple name, so without a handler the name passes through unchanged,
			// the reverse of OnGetSimpleTypeName.
			fullName = simpleName;
			if (GetFullTypeName == null) return;
			try {
				GetFullTypeName(simpleName, ref fullName);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region GetVisibility
		protected virtual internal void OnGetVisibility(MemberVisibility visibility, ref string name, ref bool supported) {
			// Every visibility is reported as supported unless a handler says otherwise; name is
			// not touched here and keeps the caller's value.
			supported = true; //for backward compatibility
			if (GetVisibility == null) return;
			try {
				GetVisibility(visibility, ref name, ref supported);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region GetVariableRemoveRange
		/// <summary>
		/// The list is shared with the handler, which adds ranges to it; this method neither clears
		/// it nor checks it for null, so the caller's existing entries remain.
		/// </summary>
		protected virtual internal void OnGetVariableRemoveRange(Variable variable, ArrayList ranges) {
			if (GetVariableRemoveRanges == null) return;
			try {
				GetVariableRemoveRanges(variable, ranges);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region GetCodeGenerator
		/// <summary>
		/// Gated on SupportsCodeGeneration, that is, on a GetCodeGenerator handler. Unlike
		/// OnGetElementBuilder, the generator is not cleared first, so a caller-supplied default
		/// survives unless a handler replaces it.
		/// </summary>
		protected internal virtual void OnGetCodeGenerator(ref CodeGen generator) {
			if (!SupportsCodeGeneration) return;
			try {
				GetCodeGenerator(ref generator);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region GetElementBuilder
		/// <summary>
		/// Gated on GetElementBuilder having a handler. Without one, builder keeps the caller's value.
		/// </summary>
		protected internal virtual void OnGetElementBuilder(ref ElementBuilder builder) {
			if (GetElementBuilder == null) return;
			try {
				// This clears any caller-supplied builder before the handler runs, so with a
				// handler attached, null means no builder was supplied.
				builder = null;
				GetElementBuilder(ref builder);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region GetExpressionCodeGenerator
		/// <summary>
		/// Same gating and pass-through as OnGetCodeGenerator, keyed on the expression generator
		/// event.
		/// </summary>
		protected internal virtual void OnGetExpressionCodeGenerator(ref ExpressionCodeGenBase generator) {
			if (!SupportsExpressionCodeGeneration) return;
			try {
				GetExpressionCodeGenerator(ref generator);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region GetXmlCodeGenerator
		/// <summary>
		/// Same pattern for the XML generator: the caller's value stays unless a handler assigns
		/// one.
		/// </summary>
		protected internal virtual void OnGetXmlCodeGenerator(ref XmlCodeGenBase generator) {
			if (!SupportsXmlCodeGeneration) return;
			try {
				GetXmlCodeGenerator(ref generator);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region GetLanguageElementCodeGenerator
		/// <summary>
		/// The element is passed along so a handler can choose a generator per element; generator
		/// keeps the caller's value when unhandled.
		/// </summary>
		protected internal virtual void OnGetLanguageElementCodeGenerator(LanguageElement element, ref LanguageElementCodeGenBase generator) {
			if (!SupportsLanguageElementCodeGeneration) return;
			try {
				GetLanguageElementCodeGenerator(element, ref generator);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion

		#region GetNullReferenceExpression
		/// <summary>
		/// Gated through its Supports property; expr stays as the caller passed it when nobody
		/// answers.
		/// </summary>
		virtual protected internal void OnGetNullReferenceExpression(ref Expression expr) {
			if (!SupportsGetNullReferenceExpression) return;
			try {
				GetNullReferenceExpression(ref expr);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}		
		#endregion
		#region GetObjectTypeReferenceExpression
		/// <summary>
		/// Same gated ref pattern for the object type reference.
		/// </summary>
		virtual protected internal void OnGetObjectTypeReferenceExpression(ref TypeReferenceExpression expr) {
			if (!SupportsGetObjectTypeReferenceExpression) return;
			try {
				GetObjectTypeReferenceExpression(ref expr);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region GetTypeParameterInitializer
		/// <summary>
		/// The type parameter name lets a handler build a matching initializer; initializer stays
		/// as passed when unhandled.
		/// </summary>
		virtual protected internal void OnGetTypeParameterInitializer(string name, ref Expression initializer) {
			if (!SupportsGetTypeParameterInitializer) return;
			try {
				GetTypeParameterInitializer(name, ref initializer);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion

		#region GetCodeBlockStart
		/// <summary>
		/// start is ref and not reset, so the caller's default point is returned when there is no
		/// handler.
		/// </summary>
		protected virtual internal void OnGetCodeBlockStart(LanguageElement element, ref SourcePoint start) {
			if (GetCodeBlockStart == null) return;
			try {
				GetCodeBlockStart(element, ref start);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region GetBlockNecessityInformation
		/// <summary>
		/// The args object is shared with the handler, which records its answer there; nothing is
		/// returned directly.
		/// </summary>
		protected virtual internal void OnGetBlockNecessityInformation(ParentingStatement statement, BlockInformationArgs args) {
			if (GetBlockNecessityInformation == null) return;
			try {
				GetBlockNecessityInformation(statement, args);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region GetCaretLocation
		/// <summary>
		/// Returns Unknown when no handler exists or one throws; otherwise it returns the last
		/// handler's value, which may itself be Unknown.
		/// </summary>
		protected virtual internal CaretLocation OnGetCaretLocation(string leftText, string rightText, LanguageElement activeElement) {
			if (GetCaretLocation == null) return CaretLocation.Unknown;
			try {
				return GetCaretLocation(leftText, rightText, activeElement);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
			return CaretLocation.Unknown;
		}
		#endregion

		#region CreateLanguageElement
		/// <summary>
		/// result keeps the caller's value when there is no handler. With a handler, it is
		/// overwritten with whatever args.Result holds after all handlers run, unless a handler
		/// throws first, in which case result is left unchanged.
		/// </summary>
		protected internal virtual void OnCreateLanguageElement(LanguageElementType type, ref LanguageElement result) {
			if (CreateLanguageElement == null) return;
			try {
				// A fresh args object per call keeps one request's Result from leaking into the
				// next.
				CreateLanguageElementEventArgs args = new CreateLanguageElementEventArgs(type);
				CreateLanguageElement(args);
				result = args.Result;
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion

		#region GetLanguageElementIsCollapsible
		/// <summary>
		/// A null element or incomplete folding support returns false before any handler runs; a
		/// throwing handler also yields false.
		/// </summary>
		protected virtual internal bool OnGetLanguageElementIsCollapsible(LanguageElement element) {
			if (element == null) return false;
			if (!SupportsCodeFolding) return false;
			try {
				return GetLanguageElementIsCollapsible(element);
			}
			catch (Exception e) {
				Log.SendException(e);
				return false;
			}
		}
		#endregion
		#region GetLanguageElementCollapsibleRange
		/// <summary>
		/// Mirrors the collapsible check, returning SourceRange.Empty for null input, unsupported
		/// folding or a handler exception.
		/// </summary>
		protected virtual internal SourceRange OnGetLanguageElementCollapsibleRange(LanguageElement element) {
			if (element == null) return SourceRange.Empty;
			if (!SupportsCodeFolding) return SourceRange.Empty;
			try {
				return GetLanguageElementCollapsibleRange(element);
			}
			catch (Exception e) {
				Log.SendException(e);
				return SourceRange.Empty;
			}
		}
		#endregion

		#region GetDefaultAssemblyReferences
		/// <summary>
		/// The collection is ref, so a handler may add to the caller's instance or replace it
		/// entirely.
		/// </summary>
		protected virtual internal void OnGetDefaultAssemblyReferences(ref StringCollection assemblyNames) {
			if (GetDefaultAssemblyReferences == null) return;
			try {
				GetDefaultAssemblyReferences(ref assemblyNames);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region GetIdentifierFromKeyword
		/// <summary>
		/// Rewrites the keyword in place; OnAddTypeSuffix uses it to turn a type name that collides
		/// with a keyword into a usable identifier.
		/// </summary>
		protected virtual internal void OnGetIdentifierFromKeyword(ref string keyword) {
			if (GetIdentifierFromKeyword == null) return;
			try {
				GetIdentifierFromKeyword(ref keyword);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region RemoveKeywordEscapeCharactersFromIdentifier
		/// <summary>
		/// The identifier is edited in place and stays as passed when there is no handler.
		/// </summary>
		protected virtual internal void OnRemoveKeywordEscapeCharactersFromIdentifier(ref string identifier) {
			if (RemoveKeywordEscapeCharactersFromIdentifier == null) return;
			try {
				RemoveKeywordEscapeCharactersFromIdentifier(ref identifier);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region GetImplementsCode
		protected virtual internal void OnGetImplementsCode(Interface element, Member member, bool isFirstImplement, out string code) {
			// Empty string is the default for no handler or a throw; a handler's null return is
			// stored as is.
			code = string.Empty;
			if (GetImplementsCode == null) return;
			try {
				code = GetImplementsCode(element, member, isFirstImplement);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region GetHexadecimalValuePresentation
		protected virtual internal void OnGetHexadecimalValuePresentation(byte value, out string result) {
			// Empty string when unhandled; otherwise whatever the handler returns for the byte.
			result = string.Empty;
			if (GetHexadecimalValuePresentation == null) return;
			try {
				result = GetHexadecimalValuePresentation(value);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region GetMacroExpansion
		protected virtual internal void OnGetMacroExpansion(SourceFile file, TextDocument document, SourceRange range, ref string expansion) {
			// Although expansion is ref, it is cleared first, so the caller's incoming value is
			// always discarded and an unhandled or failing call yields an empty string.
			expansion = string.Empty;
			if (GetMacroExpansion == null) return;
			try {
				expansion = GetMacroExpansion(file, document, range);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region GetElementFullName
		protected virtual internal void OnGetElementFullName(IElement element, out string fullName) {
			// Empty string when no handler is attached or the handler throws.
			fullName = string.Empty;
			if (GetElementFullName == null) return;
			try {
				fullName = GetElementFullName(element);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region GetTypeSuffix
		protected virtual internal void OnGetTypeSuffix(Expression expression, string type, out string suffix) {
			// Empty string means no suffix, which is also the result when unhandled.
			suffix = string.Empty;
			if (GetTypeSuffix == null) return;
			try {
				suffix = GetTypeSuffix(expression, type);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region GetNullCheckExpression
		protected virtual internal void OnGetNullCheckExpression(string valueName, out Expression nullCheckExpression) {
			// Null is the no-expression result. A null or empty value name returns it without
			// consulting the handler, since there would be nothing to check.
			nullCheckExpression = null;
			if (valueName == null || valueName == string.Empty || GetNullCheckExpression == null) return;
			try {
				nullCheckExpression = GetNullCheckExpression(valueName);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region GetDefaultValueExpression
		protected virtual internal void OnGetDefaultValueExpression(DevExpress.CodeRush.StructuralParser.PrimitiveExpression primitive, out Expression defaultValue) {
			// Seeded with the primitive itself, so without a handler, or if the handler throws,
			// the input expression serves as its own default value.
			defaultValue = primitive;
			if (GetDefaultValueExpression == null) return;
			try {
				defaultValue = GetDefaultValueExpression(primitive);
			} catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region GetContinueStatement
		protected virtual internal string OnGetContinueStatement() {
			// Returns an empty string when unhandled or when the handler throws; a null return
			// from a handler is passed through.
			if (GetContinueStatement == null) return string.Empty;			
			string result = string.Empty;
			try {
				result = GetContinueStatement();
			} catch (Exception e) {
				Log.SendException(e);
			}			
			return result;
		}
		#endregion
		#region GetSealedKeyword
		protected virtual internal string OnGetSealedKeyword() {
			// Same empty-string default as the continue statement.
			if (GetSealedKeyword == null) return string.Empty;
			string result = string.Empty;
			try {
				result = GetSealedKeyword();
			} catch (Exception e) {
				Log.SendException(e);
			}
			return result;
		}
		#endregion
		#region GetTokens event
		protected virtual internal TokenCollection OnGetTokens(string text) {
			// Creates an empty collection first, so callers receive an empty collection rather
			// than null when there is no handler or the handler throws; a handler returning null
			// still passes null through.
			TokenCollection result = new TokenCollection();
			if (GetTokens == null) return result;
			try {
				result = GetTokens(text);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
			return result;
		}
		#endregion
		#region GetTokenCategory event
		protected virtual internal string OnGetTokenCategory(Token token) {
			// Empty string is the default category when unhandled or on failure.
			if (GetTokenCategory == null) return string.Empty;
			string result = string.Empty;
			try {
				result = GetTokenCategory(token);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
			return result;
		}
		#endregion
		#region GetProjectLoader
		protected virtual internal ProjectLoaderBase OnGetProjectLoader() {
			// Returns null when no handler is attached; with one, it returns whatever the handler
			// assigned through the ref, or null if it assigned nothing or threw before assigning.
			if (GetProjectLoader == null) return null;
			ProjectLoaderBase projectLoader = null;
			try {
				GetProjectLoader(ref projectLoader);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
			return projectLoader;
		}
		#endregion
		#region ImplementInterface
		/// <summary>
		/// Changes are made by the handler on the passed type; nothing is returned or checked here.
		/// </summary>
		protected virtual internal void OnImplementInterface(TypeDeclaration type, Interface newInterface) {
			if (ImplementInterface == null) return;
			try {
				ImplementInterface(type, newInterface);
			} catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region InheritType
		/// <summary>
		/// Same pattern as ImplementInterface: the handler edits the type to add the ancestor.
		/// </summary>
		protected virtual internal void OnInheritType(TypeDeclaration type, TypeDeclaration ancestor) {
			if (InheritType == null) return;
			try {
				InheritType(type, ancestor);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
		}
		#endregion
		#region CheckNativeType
		/// <summary>
		/// A local result starting at false means that handlers only need to set true; no handler
		/// or an exception yields false.
		/// </summary>
		protected virtual internal bool OnCheckNativeType(TypeDeclaration type) {
			if (CheckNativeType == null) return false;
			try {
				bool result = false;
				CheckNativeType(type, ref result);
				return result;
			}
			catch (Exception e) {
				Log.SendException(e);
			}
			return false;
		}
		#endregion
		#region CheckIsExtensionMethod
		/// <summary>
		/// Convenience overload that passes a null resolver to the full overload.
		/// </summary>
		protected virtual internal bool OnCheckExtensionMethod(DevExpress.CodeRush.StructuralParser.IMethodElement method) {
			return OnCheckExtensionMethod(null, method);
		}
		/// <summary>
		/// The result is reset to false before raising, so handlers only need to mark a method as
		/// an extension. Because the args object is shared, the value seen by the last handler is
		/// what the method returns.
		/// </summary>
		protected virtual internal bool OnCheckExtensionMethod(DevExpress.CodeRush.StructuralParser.ISourceTreeResolver resolver, DevExpress.CodeRush.StructuralParser.IMethodElement method) {
			if (CheckIsExtensionMethod == null) return false;
			try {
				CheckIsExtensionMethodEventArgs args = new CheckIsExtensionMethodEventArgs(resolver, method);
				args.Result = false;
				CheckIsExtensionMethod(this, args);
				return args.Result;
			}
			catch (Exception e) {
				Log.SendException(e);
			}
			return false;
		}
		#endregion

		#region private static string GetSimpleTypeNameForBuiltInType(string type)
		/// <summary>
		/// Converts a full name to the simple alias only when the parser's language service exists
		/// and reports the name as built-in; otherwise the name is returned untouched. It is static
		/// and uses ParserServices.LanguageService rather than this extension's GetSimpleTypeName
		/// event.
		/// </summary>
		private static string GetSimpleTypeNameForBuiltInType(string type) {
			if (!ParserServices.HasLanguageService) return type;
			ILanguageService service = ParserServices.LanguageService;
			if (service.IsBuiltInType(type))
				return service.GetSimpleTypeName(type);
			return type;
		}
		#endregion
		#region private bool IsKeyword(string keyword)
		/// <summary>
		/// Starts from false, so a language without a CheckKeyword handler treats no name as a
		/// keyword.
		/// </summary>
		private bool IsKeyword(string keyword) {
			bool result = false;
			OnCheckKeyword(keyword, ref result);
			return result;
		}
		#endregion
		#region private bool IsBuiltInType(string typeName)
		/// <summary>
		/// Starts from false, so without a CheckBuiltInType handler no name counts as built-in.
		/// </summary>
		private bool IsBuiltInType(string typeName) {
			bool result = false;
			OnCheckBuiltInType(typeName, ref result);
			return result;
		}
		#endregion
		#region protected internal virtual string OnAddTypeSuffix(LanguageElement element, string fullTypeName)
		/// <summary>
		/// Builds the result in steps: replace a built-in full name with its simple alias, pass it
		/// through CodeRush.Source.StripNamespace, escape it if it is a keyword but not a built-in
		/// type, then let an AddTypeSuffix handler adjust it. The handler receives both the
		/// original full name and this processed name; if it throws, the processed name is returned
		/// without a suffix.
		/// </summary>
		protected virtual internal string OnAddTypeSuffix(LanguageElement element, string fullTypeName) {
			string result = GetSimpleTypeNameForBuiltInType(fullTypeName);
			result = CodeRush.Source.StripNamespace(result);
			// The built-in check keeps names that are both keywords and built-in types in a
			// language (for example "int" in C#) from being escaped as if they were identifiers.
			if (IsKeyword(result) && !IsBuiltInType(result))
				OnGetIdentifierFromKeyword(ref result);
			// Without a handler the processed name is final, so the earlier steps still apply even
			// when no suffix logic exists.
			if (AddTypeSuffix == null) return result;

			try {
				return AddTypeSuffix(element, fullTypeName, result);
			}
			catch (Exception e) {
				Log.SendException(e);
			}
			return result;
		}
		#endregion
		#region protected internal virtual string OnGetOverloadableOperatorName(OperatorType op, int count)
		/// <summary>
		/// The name starts as an empty string, and a handler writes it through the ref; the count
		/// argument is forwarded unchanged. An empty string is returned when no handler exists or
		/// the handler throws.
		/// </summary>
		protected virtual internal string OnGetOverloadableOperatorName(OperatorType op, int count) {
			if (GetOverloadableOperatorName == null) return string.Empty;
			try {
				string result = string.Empty;
				GetOverloadableOperatorName(op, count, ref result);
				return result;
			}
			catch (Exception e) {
				Log.SendException(e);
			}
			return string.Empty;
		}
		#endregion
		#region Obsolete stuff
		/// <summary>
		/// Older-spelled alias kept for compatibility. It reads and writes
		/// SupportsPrototypesAndImplementations, so both names always agree. It is hidden from the
		/// property grid and from code completion so that new code uses the corrected name.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[Obsolete("Use SupportsPrototypesAndImplementations instead.")]
		public bool SupportsPrototypesAndImplementions {
			get { return SupportsPrototypesAndImplementations; }
			set { SupportsPrototypesAndImplementations = value; }
		}
		#endregion
	}
}
