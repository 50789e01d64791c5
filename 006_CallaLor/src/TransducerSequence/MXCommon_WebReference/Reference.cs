/*
 * Suppresses missing XML documentation warnings for two event-argument classes that hand the
 * results of asynchronous web-service calls to completion handlers. Each class keeps the call's
 * output array, and its properties first rethrow any failure or cancellation, then cast fixed
 * slots of that array.
 */
#pragma warning disable 1591

namespace TransducerSequence.MXCommon_WebReference {
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")]
    [global::System.Diagnostics.DebuggerStepThroughAttribute()]
    [global::System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class GetSubsystemNameFromIDCompletedEventArgs : global::System.ComponentModel.AsyncCompletedEventArgs {
        /// <summary>
        /// Holds the call's outputs by position: slot 0 is the response and slot 1 the byte array.
        /// </summary>
        private object[] results;
        
        internal GetSubsystemNameFromIDCompletedEventArgs(object[] results, global::System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        public DefaultResponse Result {
            get {
                // Throws if the call failed or was cancelled, so the array is read only after a
                // successful completion.
                this.RaiseExceptionIfNecessary();
                return ((DefaultResponse)(this.results[0]));
            }
        }
        
        public byte[] sArray {
            get {
                this.RaiseExceptionIfNecessary();
                // A null slot passes the cast and returns null.
                return ((byte[])(this.results[1]));
            }
        }
    }
    
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")]
    [global::System.Diagnostics.DebuggerStepThroughAttribute()]
    [global::System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class GetStateNameFromIDCompletedEventArgs : global::System.ComponentModel.AsyncCompletedEventArgs {
        private object[] results;
        
        internal GetStateNameFromIDCompletedEventArgs(object[] results, global::System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            // Stored as given, with the same slot layout as the subsystem variant.
            this.results = results;
        }
        
        public DefaultResponse Result {
            get {
                this.RaiseExceptionIfNecessary();
                return ((DefaultResponse)(this.results[0]));
            }
        }
        
        /// <summary>
        /// Reading this after an error throws, just as reading Result does.
        /// </summary>
        public byte[] sArray {
            get {
                this.RaiseExceptionIfNecessary();
                return ((byte[])(this.results[1]));
            }
        }
    }
}

#pragma warning restore 1591
