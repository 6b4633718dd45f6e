/*
 * Two typed collections of SmartTagItem. The mutable one forwards its members to CollectionBase.
 * The read-only one copies a mutable collection's current items when it is constructed, so later
 * additions to or removals from the source do not show through it.
 */
using System;
using System.Collections;

namespace DevExpress.CodeRush.Core {

  public class ReadOnlySmartTagItemCollection : System.Collections.ReadOnlyCollectionBase {
    public ReadOnlySmartTagItemCollection(SmartTagItemCollection items) {
      InnerList.AddRange(items);
    }

    public SmartTagItem this[int index] { get { return (SmartTagItem)InnerList[index]; }  }
  }

  public class SmartTagItemCollection : System.Collections.CollectionBase {
    public int              Add(SmartTagItem item)                       { return List.Add(item); } 
    public int              IndexOf(SmartTagItem item)                   { return List.IndexOf(item); }
    public void             Insert(int index, SmartTagItem item)         { List.Insert(index, item); }
    public void             Remove(SmartTagItem item)                    { List.Remove(item); }
    public bool             Contains(SmartTagItem item)                  { return List.Contains(item); }
    /// <summary>
    /// Reads InnerList directly and returns a new typed array. An empty collection gives a
    /// zero-length array.
    /// </summary>
    public SmartTagItem[]   ToArray()                                    { return (SmartTagItem[])InnerList.ToArray(typeof(SmartTagItem)); }
    public SmartTagItem     this[int index] { get { return (SmartTagItem)List[index];  } set { List[index] = value; } }
  }
}
