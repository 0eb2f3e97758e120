/*
 * Holds a count and an ArrayList; the constructor sets the count to 0 and the list to null.
 */
namespace nsoftware.core.j2cs {
    using System.Collections;
    
    
    internal class JavaCollection {
        
        private int count;
        
        private System.Collections.ArrayList elements;
        
        internal JavaCollection() {
            this.count = 0;
            this.elements = null;
        }
    }
}
