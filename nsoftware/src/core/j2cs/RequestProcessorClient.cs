/*
 * Adapter implementing ibq41q over an InternalRP.ibq41b COM object. ap creates the object and
 * passes it the two strings, and aq, ar, as, at and au then forward to it, unwrapping JavaString
 * arguments and wrapping string results. COM errors are never thrown to the caller: the HRESULT
 * goes into errorCode for av to read, and value-returning calls give an empty string. errorCode
 * stays set through later successes until ao resets it to 0.
 */
namespace nsoftware.core.j2cs {
    using nsoftware.IBizQB;
    using System;
    using System.Runtime.InteropServices;
    using InternalRP;
    
    
    internal class RequestProcessorClient : ibq41q {
        
        private int errorCode;
        
        private ibq41k processor;
        
        public RequestProcessorClient() {
            errorCode = 0;
        }
        
        public void ao() {
            errorCode = 0;
        }
        
        public void ap(JavaString first, JavaString second) {
            try {
                InternalRP.ibq41b mainobj = new InternalRP.ibq41b();
                
                // If the new object lacks ibq41k, the cast throws InvalidCastException, stored as
                // -2; any other non-COM failure is stored as -1.
                processor = (ibq41k)mainobj;
                processor.b(JavaString.Unwrap(first), JavaString.Unwrap(second));
            }
            catch (COMException e) {
                errorCode = e.ErrorCode;
            }
            catch (InvalidCastException) {
                errorCode = -2;
            }
            catch (Exception) {
                errorCode = -1;
            }
        }
        
        /// <summary>
        /// Until ap has stored processor it is null. These forwarding methods catch only
        /// COMException, so the resulting NullReferenceException reaches the caller.
        /// </summary>
        public JavaString aq(JavaString id, int mode) {
            try {
                // Mode 1 selects ibq41g.a and 2 selects ibq41g.b; every other value, such as 0 or
                // 3, selects ibq41g.c.
                switch (mode) {
                    case 1:
                        return JavaString.Wrap(processor.a(JavaString.Unwrap(id), ibq41g.a));
                    case 2:
                        return JavaString.Wrap(processor.a(JavaString.Unwrap(id), ibq41g.b));
                    default:
                        return JavaString.Wrap(processor.a(JavaString.Unwrap(id), ibq41g.c));
                }
            }
            catch (COMException e) {
                errorCode = e.ErrorCode;
                return JavaString.Wrap("");
            }
        }
        
        public JavaString ar(JavaString key, JavaString val) {
            try {
                return JavaString.Wrap(processor.a(JavaString.Unwrap(key), JavaString.Unwrap(val)));
            }
            catch (COMException e) {
                errorCode = e.ErrorCode;
                return JavaString.Wrap("");
            }
        }

        public void @as(JavaString id)
        {
            try {
                processor.a(JavaString.Unwrap(id));
            }
            catch (COMException e) {
                errorCode = e.ErrorCode;
            }
        }
        
        public void at() {
            try {
                processor.a();
            }
            catch (COMException e) {
                errorCode = e.ErrorCode;
            }
        }
        
        public JavaString au(JavaString attr) {
            try {
                return JavaString.Wrap(processor.b(JavaString.Unwrap(attr)));
            }
            catch (COMException e) {
                errorCode = e.ErrorCode;
                return JavaString.Wrap("");
            }
        }
        
        public int av() {
            return errorCode;
        }
    }
}
