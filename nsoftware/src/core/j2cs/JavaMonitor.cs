/*
 * Java wait and notifyAll mapped to Monitor.Wait with a millisecond timeout and Monitor.PulseAll.
 * The caller must hold yold's lock.
 */
namespace nsoftware.core.j2cs {
    using System.Threading;
    
    
    internal class JavaMonitor {
        
        internal static void Wait(object yold, int ms) {
            System.Threading.Monitor.Wait(yold, ms);
        }
        
        internal static void NotifyAll(object yold) {
            System.Threading.Monitor.PulseAll(yold);
        }
    }
}
