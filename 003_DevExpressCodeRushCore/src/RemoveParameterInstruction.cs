/*
 * Removes the parameters at the given indexes from a method, deleting each one with a neighbouring
 * separator, and removes the matching arguments from each call in the same way.
 * GetChangesForTarget is the entry point. A target that is a method element gets parameter
 * deletions, and any other target is treated as a call site and gets argument deletions. Each
 * deletion becomes a FileChange that replaces a range with empty text. Argument ranges removed so
 * far are remembered per file across calls, so a call lying wholly inside an already removed
 * argument yields no second, overlapping change.
 */
using System;
using System.Collections.Generic;

using DevExpress.CodeRush.StructuralParser;
using DevExpress.CodeRush.Core.Replacement;


namespace DevExpress.CodeRush.Core {
	public partial class RemoveParameterInstruction : ElementProcessInstructionBase {
		/// <summary>
		/// Zero-based parameter positions to remove; removal decisions only test membership here
		/// with Contains, so their order does not matter for that test.
		/// </summary>
		List<int> _RemoveParameterIndexes;
		/// <summary>
		/// Per file path, every argument range already turned into a deletion by this instance.
		/// IsDeleted consults it so a call nested inside an argument processed earlier is skipped,
		/// which only works when the outer call is handled before the inner one.
		/// </summary>
		Dictionary<string, List<SourceRange>> _DeletedRangesLists = new Dictionary<string, List<SourceRange>>();
		public RemoveParameterInstruction(List<int> removeParameterIndexes, bool forPreview) : base(forPreview) {
			_RemoveParameterIndexes = removeParameterIndexes;
		}
		/// <summary>
		/// Handles call sites only: a method-element target returns nothing here because
		/// GetChangesForDeclaration deals with it, and a target with no backing file path is
		/// skipped.
		/// </summary>
		FileChangeCollection GetChangesForReference(SourceTreeResolver resolver, IMethodElement declaration, IElement target) {
			FileChangeCollection replacements = new FileChangeCollection();
			if(target is IMethodElement)
				return replacements;
			SourceFile sourceFileProxy = SourceModelUtils.GetSourceFileProxy(target);
			if(sourceFileProxy == null || string.IsNullOrEmpty(sourceFileProxy.FilePath))
				return replacements;
			return CorrectMethodCallCode(declaration, target);
		}
		FileChangeCollection CorrectMethodCallCode(IMethodElement declaration, IElement target) {
			FileChangeCollection replacements = new FileChangeCollection();
			if(target == null)
				return replacements;
			Method declarationObject = declaration.ToLanguageElement() as Method;
			LanguageElement methodCall = target.ToLanguageElement();
			if(declarationObject == null || methodCall == null)
				return replacements;
			LanguageElement methodCallObject = GetMethodCallFromReference(methodCall);
			if(methodCallObject == null || methodCallObject.FileNode == null)
				return replacements;
			// A call already covered by an earlier deletion in the same file is left alone, since
			// editing inside removed text would produce overlapping changes.
			if(IsDeleted(methodCallObject))
				return replacements;
			List<SourceRange> deletionRanges = GetArgumentDeletionRanges(declarationObject, methodCallObject);
			// Recorded before the changes are returned so that later targets in the same file see
			// these ranges in IsDeleted.
			AddToDeletedRangesLists(deletionRanges, methodCallObject.FileNode.FilePath);
			return GetChangesFromDeletions(deletionRanges, methodCallObject.FileNode.FilePath);
		}
		/// <summary>
		/// True only when some non-empty recorded range for the call's file contains the whole call
		/// range; an empty call range, or a file with nothing recorded, gives false.
		/// </summary>
		bool IsDeleted(LanguageElement methodCall) {
			if(methodCall == null)
				return true;
			string path = methodCall.FileNode != null ? methodCall.FileNode.FilePath : null;
			List<SourceRange> list;
			if(!_DeletedRangesLists.TryGetValue(path, out list))
				return false;
			SourceRange rangeToTest = methodCall.Range;
			if(rangeToTest.IsEmpty)
				return false;
			foreach(SourceRange range in list) {
				if(range.IsEmpty)
					continue;
				if(range.Contains(rangeToTest))
					return true;
			}
			return false;
		}
		/// <summary>
		/// Collects one widened range per argument that maps to a removed parameter, then merges
		/// overlaps so neighbouring removals become one edit instead of several overlapping ones.
		/// </summary>
		List<SourceRange> GetArgumentDeletionRanges(Method method, LanguageElement methodCall) {
			List<SourceRange> result = new List<SourceRange>();
			ExpressionCollection arguments = GetMethodCallArguments(methodCall);
			for(int i = 0; i < arguments.Count; i++) {
				Expression arg = arguments[i];
				if(ShouldRemoveArgument(method, arg)) {
					SourceRange argRange = ExtendArgumentRange(method, arg, i, arguments);
					if(!argRange.IsEmpty)
						result.Add(argRange);
				}
			}
			FilterDeletedRanges(result);
			return result;
		}
		/// <summary>
		/// Widens a parameter's range to take one separator with it. With a kept previous parameter
		/// it starts at that parameter's end, so removing y from (x, y, z) deletes ", y". With no
		/// previous parameter it runs to the next parameter's start, deleting "x, ". If the
		/// previous parameter and every one before it are also removed, it spans from the previous
		/// end to the next start: for (a, b, c) removing a and b gives "a, " and ", b, ", which
		/// merge to leave "c".
		/// </summary>
		SourceRange ExtendParameterRange(IParameterElement param, IParameterElementCollection parameters) {
			if(param == null)
				return SourceRange.Empty;
			Param paramObject = param.ToLanguageElement() as Param;
			if(paramObject == null)
				return SourceRange.Empty;
			Param prevParam = GetPrevParameter(paramObject);
			Param nextParam = GetNextParameter(paramObject);
			if(prevParam != null) {
				int prevParamIndex = parameters.IndexOf(prevParam);
				if(nextParam != null && _RemoveParameterIndexes.Contains(prevParamIndex)) {
					Param realPrevParam = prevParam;
					// Walks back while the parameter found is marked for removal; reaching the
					// start means no kept parameter precedes this one, so the trailing separator
					// is taken as well.
					for(; _RemoveParameterIndexes.Contains(prevParamIndex); prevParamIndex = parameters.IndexOf(realPrevParam)) {
						realPrevParam = GetPrevParameter(realPrevParam);
						if(realPrevParam == null)
							return new SourceRange(prevParam.Range.End, nextParam.Range.Start);
					}
					// Some earlier parameter survives, so it keeps its own separator and only the
					// separator before this one is removed.
					return new SourceRange(prevParam.Range.End, paramObject.Range.End);
				}
				return new SourceRange(prevParam.Range.End, paramObject.Range.End);
			}
			// First parameter with a follower: its trailing separator goes instead.
			if(nextParam != null)
				return new SourceRange(paramObject.Range.Start, nextParam.Range.Start);
			return paramObject.Range;
		}
		/// <summary>
		/// Same widening as ExtendParameterRange, but moving through the argument collection by
		/// index, with removal decided by ShouldRemoveArgument. For (x, a, b, c) removing a and b:
		/// a gives ", a" because x is kept, and for b the walk back from a reaches x, which is
		/// kept, so it gives ", b", leaving "x, c".
		/// </summary>
		SourceRange ExtendArgumentRange(Method method, Expression arg, int index, ExpressionCollection arguments) {
			if(arg == null)
				return SourceRange.Empty;
			Expression nextArgument = GetNextArgument(arguments, index);
			Expression prevArgument = GetPrevArgument(arguments, index);
			if(prevArgument != null) {
				if(nextArgument != null && ShouldRemoveArgument(method, prevArgument)) {
					Expression realPrevArgument = prevArgument;
					int prevArgIndex = index - 1;
					// prevArgIndex always holds the index of realPrevArgument, so GetPrevArgument
					// fetches the argument before it; a null result means every earlier argument
					// is being removed.
					for(; ShouldRemoveArgument(method, realPrevArgument); prevArgIndex--) {
						realPrevArgument = GetPrevArgument(arguments, prevArgIndex);
						if(realPrevArgument == null)
							return new SourceRange(prevArgument.Range.End, nextArgument.Range.Start);
					}
					return new SourceRange(prevArgument.Range.End, arg.Range.End);
				}
				return new SourceRange(prevArgument.Range.End, arg.Range.End);
			}
			if(nextArgument != null)
				return new SourceRange(arg.Range.Start, nextArgument.Range.Start);
			return arg.Range;
		}
		/// <summary>
		/// Returns null for the first argument or a null collection.
		/// </summary>
		Expression GetPrevArgument(ExpressionCollection arguments, int index) {
			if(arguments == null || index < 0)
				return null;
			int diff = index - 1;
			if(diff < 0)
				return null;
			return arguments[diff];
		}
		Expression GetNextArgument(ExpressionCollection arguments, int index) {
			if(arguments == null || index < 0)
				return null;
			int diff = index + 1;
			if(diff >= arguments.Count)
				return null;
			return arguments[diff];
		}
		/// <summary>
		/// Sorts with SourceRangeComparer, then merges in place: going from the last entry
		/// backwards, the first earlier range that intersects or contains the current one absorbs
		/// it by union, and the current entry is dropped.
		/// </summary>
		void FilterDeletedRanges(List<SourceRange> deletedRanges) {
			deletedRanges.Sort(new SourceRangeComparer());
			for(int i = deletedRanges.Count - 1; i > 0; i--) {
				SourceRange currentRange = deletedRanges[i];
				for(int j = i - 1; j >= 0; j--) {
					SourceRange prevRange = deletedRanges[j];
					if(prevRange.IntersectsWith(currentRange) || prevRange.Contains(currentRange)) {
						deletedRanges[j] = SourceRange.Union(prevRange, currentRange);
						deletedRanges.RemoveAt(i);
						break;
					}
				}
			}
		}
		/// <summary>
		/// Walks code siblings forward, skipping anything that is not an Expression; returns null
		/// when none remains.
		/// </summary>
		Expression GetNextArgument(Expression param) {
			LanguageElement langElement = param;
			do {
				langElement = langElement.NextCodeSibling;
				if(langElement == null)
					return null;
			} while(langElement as Expression == null);
			return langElement as Expression;
		}
		Expression GetPrevArgument(Expression param) {
			LanguageElement langElement = param;
			do {
				langElement = langElement.PreviousCodeSibling;
				if(langElement == null)
					return null;
			} while(langElement as Expression == null);
			return langElement as Expression;
		}
		/// <summary>
		/// The first list recorded for a path is stored itself, so later AddRange calls for that
		/// path extend that same list object.
		/// </summary>
		void AddToDeletedRangesLists(List<SourceRange> deletionRanges, string path) {
			if(deletionRanges == null || deletionRanges.Count == 0 || string.IsNullOrEmpty(path))
				return;
			List<SourceRange> list;
			if(_DeletedRangesLists.TryGetValue(path, out list))
				list.AddRange(deletionRanges);
			else
				_DeletedRangesLists[path] = deletionRanges;
		}
		/// <summary>
		/// Each non-empty range becomes a FileChange that replaces it with empty text; a missing
		/// path produces no changes.
		/// </summary>
		FileChangeCollection GetChangesFromDeletions(List<SourceRange> deletionRanges, string path) {
			FileChangeCollection replacements = new FileChangeCollection();
			if(deletionRanges == null || deletionRanges.Count == 0 || string.IsNullOrEmpty(path))
				return replacements;
			foreach(SourceRange range in deletionRanges) {
				if(range.IsEmpty)
					continue;
				FileChange replaceItem = new FileChange(path, range, string.Empty);
				replacements.Add(replaceItem);
			}
			return replacements;
		}
		/// <summary>
		/// Copies the call with Clone and empties the copy's argument list, if it has one, so
		/// arguments can be added back through AddArgumentToMethodCall.
		/// </summary>
		LanguageElement BuildNewMethodCall(LanguageElement methodCall) {
			if(methodCall == null)
				return null;
			LanguageElement newObject = (LanguageElement)methodCall.Clone();
			if(newObject is IHasArguments)
				((IHasArguments)(newObject)).Arguments.Clear();
			return newObject;
		}
		/// <summary>
		/// Elements without arguments yield a new empty collection, so callers can loop without
		/// null checks.
		/// </summary>
		ExpressionCollection GetMethodCallArguments(LanguageElement methodCall) {
			if(methodCall is IHasArguments)
				return ((IHasArguments)(methodCall)).Arguments;
			return new ExpressionCollection();
		}
		/// <summary>
		/// Maps the argument to its parameter position, either against the given declaration or,
		/// when none is given, by resolving the declaration from the argument itself. A negative
		/// position means no matching parameter, so the argument is kept.
		/// </summary>
		bool ShouldRemoveArgument(Method declaration, Expression arg) {
			int paramIndex = -1;
			if(declaration != null)
				paramIndex = CascadeReplacementManager.GetParameterIndex(declaration, arg);
			else
				paramIndex = CascadeReplacementManager.GetParameterIndexForActiveArgument(arg, out declaration);
			if(paramIndex < 0)
				return false;
			return (_RemoveParameterIndexes != null && _RemoveParameterIndexes.Contains(paramIndex));
		}
		void AddArgumentToMethodCall(LanguageElement newMethodCall, Expression newArgument) {
			if(newMethodCall == null || newArgument == null)
				return;
			if(newMethodCall is IHasArguments)
				((IHasArguments)(newMethodCall)).AddArgument(newArgument);
		}
		/// <summary>
		/// One widened range per removal index, with out-of-range indexes skipped as empty, then
		/// merged so neighbouring removals become one edit.
		/// </summary>
		List<SourceRange> GetParameterDeletionRanges(IMethodElement method) {
			List<SourceRange> result = new List<SourceRange>();
			for(int i = 0; i < _RemoveParameterIndexes.Count; i++) {
				SourceRange toDelete = GetParameterDeletionRange(method, _RemoveParameterIndexes[i]);
				if(!toDelete.IsEmpty)
					result.Add(toDelete);
			}
			FilterDeletedRanges(result);
			return result;
		}
		FileChangeCollection GetChangesForDeclaration(SourceTreeResolver resolver, IMethodElement declaration, IElement target) {
			FileChangeCollection replacements = new FileChangeCollection();
			IMethodElement declarationObj = target as IMethodElement;
			if(declarationObj == null)
				return replacements;
			SourceFile sourceFileProxy = SourceModelUtils.GetSourceFileProxy(target);
			if(sourceFileProxy == null || string.IsNullOrEmpty(sourceFileProxy.FilePath))
				return replacements;
			List<SourceRange> parameterDeletionRanges = GetParameterDeletionRanges(declarationObj);
			return GetChangesFromDeletions(parameterDeletionRanges, sourceFileProxy.FilePath);
		}
		/// <summary>
		/// An index past the last parameter gives an empty range, which the caller drops.
		/// </summary>
		SourceRange GetParameterDeletionRange(IMethodElement method, int paramIndex) {
			if(method == null || method.Parameters == null || method.Parameters.Count <= paramIndex)
				return SourceRange.Empty;
			IParameterElement param = method.Parameters[paramIndex];
			if(param == null)
				return SourceRange.Empty;
			return ExtendParameterRange(param, ((IWithParameters)(method)).Parameters);
		}
		Param GetNextParameter(Param param) {
			LanguageElement langElement = param;
			do {
				langElement = langElement.NextCodeSibling;
				if(langElement == null)
					return null;
			} while(langElement as Param == null);
			return langElement as Param;
		}
		Param GetPrevParameter(Param param) {
			LanguageElement langElement = param;
			do {
				langElement = langElement.PreviousCodeSibling;
				if(langElement == null)
					return null;
			} while(langElement as Param == null);
			return langElement as Param;
		}
		/// <summary>
		/// Both helpers run for every target. One requires a method element and the other rejects
		/// one, so at most one of them contributes changes. A declaration that is not a method
		/// element produces nothing.
		/// </summary>
		public override FileChangeCollection GetChangesForTarget(SourceTreeResolver resolver, IElement declaration, IElement target) {
			FileChangeCollection replacements = new FileChangeCollection();
			if(resolver == null || target == null || declaration == null)
				return replacements;
			IMethodElement declarationObj = declaration as IMethodElement;
			if(declarationObj == null)
				return replacements;
			replacements.AddRange(GetChangesForReference(resolver, declarationObj, target));
			replacements.AddRange(GetChangesForDeclaration(resolver, declarationObj, target));
			return replacements;
		}
	}
}
