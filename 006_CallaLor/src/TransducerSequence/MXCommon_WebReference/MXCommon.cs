namespace TransducerSequence.MXCommon_WebReference {

    /// <summary>
    /// SOAP client for the module's common service (module type and error texts). Calls are sent
    /// RPC-style, like the MSXE371x proxy, with request and response elements in the service
    /// namespace.
    /// </summary>
    [global::System.Diagnostics.DebuggerStepThroughAttribute()]
    [global::System.ComponentModel.DesignerCategoryAttribute("code")]
    [global::System.Web.Services.WebServiceBindingAttribute(Name="MXCommon", Namespace="http://tempuri.org/MXCommon.xsd")]
    public partial class MXCommon : global::System.Web.Services.Protocols.SoapHttpClientProtocol {

        public MXCommon() {
        }

        /// <summary>
        /// The module type string, zero-padded, as bytes. The third dash-separated field is the
        /// number of analog channels.
        /// </summary>
        [global::System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MXCommon.xsd", ResponseNamespace="http://tempuri.org/MXCommon.xsd")]
        [return: global::System.Xml.Serialization.SoapElementAttribute("sResponse")]
        public DefaultResponse GetModuleType(out byte[] sModuleType) {
            object[] results = this.Invoke("GetModuleType", new object[0]);
            sModuleType = ((byte[])(results[1]));
            return ((DefaultResponse)(results[0]));
        }

        /// <summary>
        /// The text of a system error number, as bytes.
        /// </summary>
        [global::System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://tempuri.org/MXCommon.xsd", ResponseNamespace="http://tempuri.org/MXCommon.xsd")]
        [return: global::System.Xml.Serialization.SoapElementAttribute("sResponse")]
        public DefaultResponse Strerror(int iErrno, out byte[] sArray) {
            object[] results = this.Invoke("Strerror", new object[] {iErrno});
            sArray = ((byte[])(results[1]));
            return ((DefaultResponse)(results[0]));
        }
    }

    /// <summary>
    /// Outcome of a common service call: the return code and the module's system error number.
    /// </summary>
    [global::System.SerializableAttribute()]
    [global::System.Diagnostics.DebuggerStepThroughAttribute()]
    [global::System.ComponentModel.DesignerCategoryAttribute("code")]
    [global::System.Xml.Serialization.SoapTypeAttribute(Namespace="http://tempuri.org/MXCommon.xsd")]
    public partial class DefaultResponse {

        public int iReturnValue { get; set; }

        public int syserrno { get; set; }
    }
}
