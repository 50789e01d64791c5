using ExtTemperatureRead.MXCommonWeb;
using System;
using System.Text;

namespace ExtTemperatureRead
{
    /// <summary>
    /// Base client for the module: holds the common web service proxy and a connection flag. Every
    /// device call returns 0 or a negative code, and fills error text only for -2 and -5.
    /// </summary>
    public class Msxe
    {
        private MXCommon commonWeb;

        /// <summary>Indicates if the TCP/IP socket connection is established.</summary>
        protected int connectionState; //0:non connected 1:connected
        
        private string ip;

        private string systemType;
        #region public properties

        /// <summary>Initializes a new instance of the Msxe class.</summary>
        /// <param name="ip">Sets the IP.
        /// This can be a IPv4 or IPv6 address</param>
        public Msxe(string ip)
        {
            this.ip = ip;
            connectionState = 0;
        }

        /// <summary>Gets the connection state.</summary>
        /// <value>The connection state.</value>
        public int ConnectionState
        {
            get { return connectionState; }
        }

        /// <summary>Gets the IP of the system.</summary>
        /// <value>IP</value>
        public string IPAddress
        {
            get { return ip; }
        }

        /// <summary>Gets the type of the connected system.</summary>
        /// <value>System type</value>
        public string SystemType
        {
            get
            {
                // Hides a module type left over from an earlier session once the connection flag
                // is cleared.
                if (connectionState != 1)
                    return string.Empty;

                return systemType;
            }
        }
        #endregion

        /// <summary>Enables data connection and reserve resources in the system.</summary>
        /// <param name="error">Occured error</param>
        /// <returns>0 on succes
        /// -1 if the socket connection failed. (empty error message)
        /// -2 if the device returns an error. (error message string)
        /// -3 if the asmx web service throws an exception. (empty error message)
        /// -4 if the connection timeout of the web service expires. (empty error message)
        /// -5 for other exceptions. (error message string)</returns>
        public virtual int Connect(out string error)
        {
            int iResult = 0;
            error = string.Empty;
            // Cleared first so that any early return leaves the object marked as not connected.
            connectionState = 0;

            commonWeb = new MXCommon();

            try
            {
                // An IPv6 address goes in brackets, so that its colons are not read as the port.
                commonWeb.Url = "http://" + (ip.Contains(":") ? "[" + ip + "]" : ip) + ":5555";
                // The value is in milliseconds: an unreachable host surfaces as a WebException
                // after about 2 s, which maps to -4.
                commonWeb.Timeout = 2000;
            }
            catch (Exception)
            {
                return -1;
            }

            // Must be set before GetModuleType, which returns -1 while not connected. The module
            // type reply is the first real exchange with the device and decides whether the flag
            // stays set.
            connectionState = 1; //connected

            iResult = GetModuleType(out systemType, out error);
            if (iResult != 0)
            {
                connectionState = 0; //non connected
                return iResult;
            }

            return 0;
        }

        /// <summary>Simple update of class, when connection is done from other application level using same session</summary>
        public void SetAsDisconnected()
        {
            connectionState = 0;
        }


        #region Web Services CommonWeb
        //CommonWeb

        //MXCommon__GetModuleType
        /// <summary>The MXCommon__GetModuleType function sends the MODULE_TYPE_REQ command to the target board.
        /// After receipt of this command, the target board will respond with a module type character string.</summary>
        /// <param name="moduleType">A pointer to a character string buffer that receives the module type string. The buffer should be at least 20 characters in length.</param>
        /// <param name="error">This out parameter will contain the error string if the return value is not '0'</param>
        /// <returns>0 on succes
        /// -1 if the socket connection is not established
        /// -2 if the device returns an error. (error message string)
        /// -3 if the asmx web service throws an exception. (empty error message)
        /// -4 if the connection timeout of the web service expires. (empty error message)
        /// -5 for other exceptions. (error message string)</returns>
        public int GetModuleType(out string moduleType, out string error)
        {
            moduleType = string.Empty;
            error = string.Empty;

            // Returns -1 without contacting the device; error stays empty.
            if (connectionState != 1)
                return -1;

            // The specific exception types must come before Exception. A SOAP fault that is not a
            // header fault ends as -5.
            try
            {
                byte[] moduleTypeBuffer = null;
                DefaultResponse ret = commonWeb.GetModuleType(out moduleTypeBuffer);

                if (ret.iReturnValue != 0)
                {
                    error = "The system returned an error when calling the MXCommon__GetModuleType function." + Environment.NewLine;
                    error += "Please check the documentation of this function for more information." + Environment.NewLine;
                    error += "(iReturnValue: " + ret.iReturnValue.ToString() + ", syserrno: " + ret.syserrno.ToString() + ")";
                    return -2;
                }
                // Bytes above 0x7F decode as '?', and trailing zero bytes stay in the string as
                // '\0' characters. A null buffer throws here and ends as -5.
                moduleType = (new ASCIIEncoding()).GetString(moduleTypeBuffer);
            }
            catch (System.Web.Services.Protocols.SoapHeaderException)
            {
                return -3;
            }
            catch (System.Net.WebException)
            {
                return -4;
            }
            catch (Exception ex)
            {
                error = "Unhandled exception occured: " + ex.Message;
                return -5;
            }

            return 0;
        }
        #endregion
    }
}
