/*
 * ibq41a is a Java Vector-style list over an ArrayList. Pairs of methods (Add and AddElement, Get
 * and ElementAt, Set and SetElementAt, Remove and RemoveElementAt) do the same work under both
 * Java names. IndexOf and LastIndexOf wrap a string argument in JavaString before searching. An
 * out-of-range index throws ArgumentOutOfRangeException from the ArrayList.
 */
namespace nsoftware.core.j2cs {
    using System;
    using System.Text;
    using System.Collections;
    
    
    internal partial class ibq41a {
        
        private System.Collections.ArrayList items = new System.Collections.ArrayList();
        
        internal int Size() {
            return this.items.Count;
        }
        
        /// <summary>
        /// Shrinking drops items from the end, and growing pads with nulls. With 5 items,
        /// SetSize(2) removes 3, and SetSize(4) then appends 2 nulls. A negative size throws from
        /// RemoveRange.
        /// </summary>
        internal void SetSize(int newSize) {
            if ((newSize < this.items.Count)) {
                this.items.RemoveRange(((int)(newSize)), ((int)((this.items.Count - newSize))));
            }
            else {
                while ((newSize > this.items.Count)) {
                    this.items.Add(null);
                }
            }
        }
        
        internal void Add(object obj) {
            this.items.Add(obj);
        }
        
        internal void AddElement(object anObject) {
            this.items.Add(anObject);
        }
        
        /// <summary>
        /// The argument order is value then index, the reverse of Set. The index must already
        /// exist, so this never grows the list.
        /// </summary>
        internal void SetElementAt(object obj, int index) {
            this.items[index] = obj;
        }
        
        internal void Set(int index, object element) {
            this.items[index] = element;
        }
        
        internal int IndexOf(object obj) {
            if ((obj is string)) {
                // wrap to avoid issue where strings are treated as .NET strings
                // instead of Java Strings when enumberating ArrayList contains
                return ((int)(this.items.IndexOf(new JavaString(((string)(obj))))));
            }
            else {
                return ((int)(this.items.IndexOf(obj)));
            }
        }
        
        internal object LastElement() {
            if ((this.items.Count == 0)) {
                // An empty list throws a plain System.Exception instead of returning null.
                throw new System.Exception();
            }
            object lastElement = this.items[(this.items.Count - 1)];
            return lastElement;
        }
        
        internal bool IsEmpty() {
            return (this.items.Count == 0);
        }
        
        internal int LastIndexOf(object anObject) {
            if ((anObject is string)) {
                // wrap to avoid issue where strings are treated as .NET strings
                // instead of Java Strings when enumberating ArrayList contains
                return ((int)(this.items.LastIndexOf(new JavaString(((string)(anObject))))));
            }
            else {
                return ((int)(this.items.LastIndexOf(anObject)));
            }
        }
        
        internal object ElementAt(int index) {
            return this.items[index];
        }
        
        internal object Get(int index) {
            return this.items[index];
        }
        
        /// <summary>
        /// Returns the removed element; later elements move down one index.
        /// </summary>
        internal object Remove(int index) {
            object removed = this.items[index];
            this.items.RemoveAt(index);
            return removed;
        }
        
        internal void RemoveElementAt(int index) {
            this.items.RemoveAt(index);
        }
        
        /// <summary>
        /// Builds Java-style text with items joined by ", " inside brackets, e.g. "[a, null, 3]".
        /// </summary>
        public override string ToString() {
            StringBuilder sb = new StringBuilder();
            sb.Append('[');
            int i;
            for (i = 0; (i < items.Count); i++) {
                if ((i > 0)) {
                    sb.Append(", ");
                }
                // A null item is written as "null".
                sb.Append(((items[i] == null) ? "null" : items[i].ToString()));
            }
            sb.Append(']');
            return sb.ToString();
        }
    }
}
