/*
 * A tree node holding its parent, three keys, a key derived from the first and third, three lists
 * and two ints given at construction. Adding a child records it and its keys at matching positions
 * in parallel lists, sets the child's parent to this node and groups it in o by combined key, so a
 * key lookup yields an index into the child list.
 */
namespace nsoftware.core {
    using System.Collections;
    using nsoftware.core.j2cs;

    class ibq41a9
    {
	    internal ibq41a9 ks = null;
	    internal ibq41n kt = null;
	    internal ibq41n c = null;
	    internal ibq41n d = null;
	    internal ibq41n e = null;
	    internal ibq41a f = new ibq41a();
	    internal ibq41a g = new ibq41a();
	    internal ibq41a h = null;
	    internal ibq41a i = null;
	    internal ibq41a j = null;
	    /// <summary>
	    /// Only a(child) appends to these four lists, one entry each, so one index names a child
	    /// and its keys in all of them.
	    /// </summary>
	    private ibq41a children = new ibq41a();
	    private ibq41a childSecondKeys = new ibq41a();
	    private ibq41a childThirdKeys = new ibq41a();
	    private ibq41a childCombinedKeys = new ibq41a();
	    /// <summary>
	    /// Maps a combined key to the list of children sharing it.
	    /// </summary>
	    internal Hashtable o = new Hashtable();
	    internal JStringBuilder p = new JStringBuilder();
	    internal int q = 0;
	    internal int r = 0;
	    internal int s = 0;
	    internal int t = 0;

	    internal ibq41a9(ibq41a9 parent, ibq41n firstKey, ibq41n secondKey, ibq41n thirdKey, ibq41a firstList, ibq41a secondList, ibq41a thirdList, int firstValue, int secondValue)
	    {
		    this.ks = parent;
		    this.kt = firstKey;
		    this.c = secondKey;
		    this.d = thirdKey;
		    // Computed once here; a(child) later groups the child in o by this value.
		    this.e = ibq41n.a(firstKey, thirdKey);
		    this.h = firstList;
		    this.i = secondList;
		    this.j = thirdList;
		    this.q = firstValue;
		    this.s = secondValue;
	    }

	    public int a()
	    {
		    int count = this.children.c();
		    return count;
	    }

	    private ibq41a GetGroup(ibq41n key)
	    {
		    ibq41a group = (ibq41a)this.o[key];
		    return group;
	    }

	    public void a(ibq41a9 child)
	    {
		    this.children.d(child);
		    this.childSecondKeys.d(child.c);
		    this.childCombinedKeys.d(child.e);
		    this.childThirdKeys.d(child.d);
		    // Replaces any parent passed to the child's constructor.
		    child.ks = this;
		    ibq41a group = this.GetGroup(child.e);
		    if (group == null) {
			    group = new ibq41a();
			    this.o[child.e] = group;
		    }
		    group.d(child);
	    }

	    public int b(ibq41n key)
	    {
		    // Searches second keys, then combined, then third; the first match wins, and -1 from
		    // all three is returned as is.
		    int index = childSecondKeys.b(key);
		    if (index == -1) {
			    index = childCombinedKeys.b(key);
		    }
		    if (index == -1) {
			    index = childThirdKeys.b(key);
		    }
		    int result = index;
		    return result;
	    }

	    public ibq41a9 a(int index)
	    {
		    ibq41a9 child = (ibq41a9)this.children.b(index);
		    return child;
	    }
    }

}
