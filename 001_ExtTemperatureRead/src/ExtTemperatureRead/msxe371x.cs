using ExtTemperatureRead.MSXE371xWeb;
using System;

namespace ExtTemperatureRead
{
    /// <summary>
    /// Client for the MSXE371x board services. Connect runs the base connection first, then opens a
    /// second proxy on the same address and confirms it with a test read. Each wrapper returns -1
    /// before any network call when not connected, -2 with text when the device reports an error,
    /// and -3, -4 or -5 for exceptions.
    /// </summary>
    public class Msxe371x : Msxe
    {
        private MSXE371x sysWeb;

        #region public properties
        /// <summary>Initializes a new instance of the Msxe371x class.</summary>
        /// <param name="ip">Sets the IP.
        /// This can be a IPv4 or IPv6 address</param>
        public Msxe371x(string ip)
            : base(ip)
        {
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
        public override int Connect(out string error)
        {
            // Only needed as the out target of the test read.
            ulong transducerTypeNumber = 0;

            // The base connection must succeed first: it sets the flag and reads the module type.
            // Its code is passed through unchanged.
            int iResult = base.Connect(out error);
            if (iResult != 0)
            {
                return iResult;
            }

            // A new proxy is created on each Connect, using the same host, port 5555 and 2 s
            // timeout as the common service.
            sysWeb = new MSXE371x();

            try
            {
                sysWeb.Url = "http://" + (IPAddress.Contains(":") ? "[" + IPAddress + "]" : IPAddress) + ":5555";
                sysWeb.Timeout = 2000;
            }
            catch (Exception)
            {
                return -1;
            }

            // testread, if ok connection is established on TCP/IP level
            iResult = TransducerGetNbrOfType(out transducerTypeNumber, out error);
            // The type count is discarded; only the success of the call matters. On failure the
            // flag is cleared so that the later wrappers return -1.
            if (iResult != 0)
            {
                connectionState = 0; //non connected
                return iResult;
            }

            return 0;
        }



        #region Web Services MSXE371x
        //MSXE371x

        //MSXE371x__TransducerGetNbrOfType
        /// <summary>The MSXE371x__TransducerGetNbrOfType function returns the number of transducer types available on the target board.</summary>
        /// <param name="transducerTypeNumber">The transducer type number. </param>
        /// <param name="error">This out parameter will contain the error if the return value is not '0'
        /// If no error occured the out parameter will contain null or string.empty</param>
        /// <returns>0 on succes
        /// -1 if the socket connection is not established
        /// -2 if the device returns an error. (error message string)
        /// -3 if the asmx web service throws an exception. (empty error message)
        /// -4 if the connection timeout of the web service expires. (empty error message)
        /// -5 for other exceptions. (error message string)</returns>
        public int TransducerGetNbrOfType(out ulong transducerTypeNumber, out string error)
        {
            // Out values must be assigned before the early -1 return, so on that path the caller
            // sees 0.
            transducerTypeNumber = 0;
            error = string.Empty;

            if (connectionState != 1)
                return -1;

            // A WebException from any network failure, not only a timeout, gives -4.
            try
            {
                // The count is written by the call before the return value is checked, so on -2 it
                // holds whatever the service returned.
                DefaultResponse ret = sysWeb.TransducerGetNbrOfType(out transducerTypeNumber);
                if (ret.iReturnValue != 0)
                {
                    error = "The system returned an error when calling the MSXE371x__TransducerGetNbrOfType function." + Environment.NewLine;
                    error += "Please check the documentation of this function for more information." + Environment.NewLine;
                    error += "(iReturnValue: " + ret.iReturnValue.ToString() + ", syserrno: " + ret.syserrno.ToString() + ")";
                    return -2;
                }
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


        //MSXE371x__ExternalTemperatureInit
        /// <summary>MSXE371x__ExternalTemperatureInit. The function configures the external temperature transducer FPIEPE110/FPD1504TTCNC on the target board. </summary>
        /// <param name="connectedSensor">Constant. The value IEPE_CONST is used if a IEPE110 device is connected. The value THERMO_CONST is used if a THERMO120 module is connected.</param>
        /// <param name="convertMode">The convert mode is not in use on the system currently. The behaviour is always continuous, with alternating channels.</param>
        /// <param name="gainSelection">The gain value applied at the board module. 0 x1, 1 x2, 2 x4, 3 x5, 4 x8, 5 x10, 6 x16, 7 x20, 8 x40, 9 x50, 10 x80, 11 x100, 12 x160, 13 x200, 14 x400, 15 x500</param>
        /// <param name="frequencySelection">The selection of the filter frequency. 0 4 Hz (fsmax 5 Hz), 1 8 Hz (fsmax 10 Hz), 2 16 Hz (fsmax 20 Hz), 3 32.08 Hz (fsmax 41 Hz), 4 64.53 Hz (fsmax 82Hz), 5 128.9 Hz (fsmax 164 Hz).</param>
        /// <param name="powerSaveMode">This parameter is not in use.</param>
        /// <param name="error">This out parameter will contain the error if the return value is not '0'
        /// If no error occured the out parameter will contain null or string.empty</param>
        /// <returns>0 on succes
        /// -1 if the socket connection is not established
        /// -2 if the device returns an error. (error message string)
        /// -3 if the asmx web service throws an exception. (empty error message)
        /// -4 if the connection timeout of the web service expires. (empty error message)
        /// -5 for other exceptions. (error message string)</returns>
        public int ExternalTemperatureInit(ulong connectedSensor, ulong convertMode, ulong gainSelection, ulong frequencySelection, ulong powerSaveMode, out string error)
        {
            error = string.Empty;

            if (connectionState != 1)
                return -1;

            try
            {
                int functionReturn = 0;
                DefaultResponse ret = new DefaultResponse();
                // Unlike GetModuleType and the read calls, this service returns the device code as
                // a plain int, and functionReturn is reported in the syserrno slot of the message.
                // The four trailing arguments are always passed as 0, so callers cannot set them.
                ret.iReturnValue = sysWeb.ExternalTemperatureInit(connectedSensor, convertMode, gainSelection, frequencySelection, powerSaveMode, 0, 0, 0, 0,out functionReturn);

                if (ret.iReturnValue != 0)
                {
                    error = "The system returned an error when calling the MSXE371x__ExternalTemperatureInit function." + Environment.NewLine;
                    error += "Please check the documentation of this function for more information." + Environment.NewLine;
                    error += "(iReturnValue: " + ret.iReturnValue.ToString() + ", syserrno: " + functionReturn.ToString() + ")";
                    return -2;
                }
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


        //MSXE371x__ExternalTemperatureRelease
        /// <summary>MSXE371x__ExternalTemperatureRelease. The function releases the external temperature transducer FPIEPE110/FPD1504TTCNC. </summary>
        /// <param name="error">This out parameter will contain the error if the return value is not '0'
        /// If no error occured the out parameter will contain null or string.empty</param>
        /// <returns>0 on succes
        /// -1 if the socket connection is not established
        /// -2 if the device returns an error. (error message string)
        /// -3 if the asmx web service throws an exception. (empty error message)
        /// -4 if the connection timeout of the web service expires. (empty error message)
        /// -5 for other exceptions. (error message string)</returns>
        public int ExternalTemperatureRelease(out string error)
        {
            error = string.Empty;

            // Once the flag is cleared, release returns -1 without reaching the board.
            if (connectionState != 1)
                return -1;

            try
            {
                int functionReturn = 0;
                DefaultResponse ret = new DefaultResponse();
                // Same int-return pattern as ExternalTemperatureInit: the device code comes back
                // directly and functionReturn fills the syserrno slot.
                ret.iReturnValue = sysWeb.ExternalTemperatureRelease(out functionReturn);
                if (ret.iReturnValue != 0)
                {
                    error = "The system returned an error when calling the MSXE371x__ExternalTemperatureRelease function." + Environment.NewLine;
                    error += "Please check the documentation of this function for more information." + Environment.NewLine;
                    error += "(iReturnValue: " + ret.iReturnValue.ToString() + ", syserrno: " + functionReturn.ToString() + ")";
                    return -2;
                }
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

        //MSXE371x__ExternalTemperatureRead
        /// <summary>The MSXE371x__ExternalTemperatureRead function reads the current value of the external temperature transducer FPIEPE110/FPD1504TTCNC. </summary>
        /// <param name="value">The value represents the sampled date in fixed point notation
        /// or the factor 3 167 772 156 (0xBB008000/hex) to avoid overflow.</param>
        /// <param name="timeStampHigh">16 bit 
        /// time of sampling and evaluation TimeStamp High.</param>
        /// <param name="timeStampLow">24 bit 
        /// time of sampling and evaluation TimeStamp Low.</param>
        /// <param name="error">This out parameter will contain the error if the return value is not '0'
        /// If no error occured the out parameter will contain null or string.empty</param>
        /// <returns>0 on succes
        /// -1 if the socket connection is not established
        /// -2 if the device returns an error. (error message string)
        /// -3 if the asmx web service throws an exception. (empty error message)
        /// -4 if the connection timeout of the web service expires. (empty error message)
        /// -5 for other exceptions. (error message string)</returns>
        public int ExternalTemperatureRead(out ulong value, out ulong timeStampHigh, out ulong timeStampLow, out string error)
        {
            error = string.Empty;
            // All three outputs must be assigned before the early -1 return; on that path the
            // caller gets zeros.
            value = timeStampHigh = timeStampLow = 0;

            if (connectionState != 1)
                return -1;

            try
            {
                // The outputs are written by the call before the return value is checked, so on -2
                // they are not reset to 0. Use them only when the method returns 0.
                DefaultResponse ret = sysWeb.ExternalTemperatureRead(out value, out timeStampHigh, out timeStampLow);
                if (ret.iReturnValue != 0)
                {
                    error = "The system returned an error when calling the MSXE371x__ExternalTemperatureRead function." + Environment.NewLine;
                    error += "Please check the documentation of this function for more information." + Environment.NewLine;
                    error += "(iReturnValue : " + ret.iReturnValue.ToString() + ", syserrno: " + ret.syserrno.ToString() + ")";
                    return -2;
                }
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


        //MSXE371x__ExternalTemperatureGainCalibration
        /// <summary>
        /// The MSXE371x__ExternalTemperatureGainCalibration function calibrates the external temperature transducer FPIEPE110/FPD1504TTCNC. After calibration an ExternalTemperatureRead function must be performed. At first this function returns a STATUS_NOT_INITIALIZED_ERROR, this is ok, because the calibration data of the internal memory has been changed. The next ExternalTemperatureRead returns 0. This calibration is valid until the next power-off of the board. To permanently save the gain calibration data use the manufacturer command FUNCT_TEMP_SAVE_CALIB (command with data reply), but be careful by doing this, because this writes the internal flash memory of the slice, and this has a limited number of erase cycles. 
        /// </summary>
        /// <param name="gainSelection">The gain value applied at the board module. 0 x1, 1 x2, 2 x4, 3 x5, 4 x8, 5 x10, 6 x16, 7 x20, 8 x40, 9 x50, 10 x80, 11 x100, 12 x160, 13 x200, 14 x400, 15 x500.</param>
        /// <param name="refValue">Use this parameter for your voltage or resistor scale on the terminal (refer to 2.4.2.4 and 2.4.2.5)
        /// The minimum input is about 200 µv, below that value the driver will return with an gain calibration error, due to an noisy ADC.</param>
        /// <param name="error">This out parameter will contain the error if the return value is not '0'
        /// If no error occured the out parameter will contain null or string.empty</param>
        /// <returns>0 on succes
        /// -1 if the socket connection is not established
        /// -2 if the device returns an error. (error message string)
        /// -3 if the asmx web service throws an exception. (empty error message)
        /// -4 if the connection timeout of the web service expires. (empty error message)
        /// -5 for other exceptions. (error message string)</returns>
        public int ExternalTemperatureGainCalibration(ulong gainSelection, double refValue, out string error)
        {
            error = string.Empty;

            if (connectionState != 1)
                return -1;

            try
            {
                int functionReturn = 0;
                DefaultResponse ret = new DefaultResponse();

                // refValue is passed through unchanged as a double with no range check here, so an
                // input that is too small only shows up as -2 from the device.
                ret.iReturnValue = sysWeb.ExternalTemperatureGainCalibration(gainSelection, refValue, out functionReturn);
                if (ret.iReturnValue != 0)
                {
                    error = "The system returned an error when calling the MSXE371x__ExternalTemperatureGainCalibration function." + Environment.NewLine;
                    error += "Please check the documentation of this function for more information." + Environment.NewLine;
                    error += "(iReturnValue: " + ret.iReturnValue.ToString() + ", syserrno: " + functionReturn.ToString() + ")";
                    return -2;
                }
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

            // A 0 here means the device accepted the calibration. As the summary describes, the
            // next ExternalTemperatureRead may still report -2, and the one after that returns 0,
            // so callers should read again before treating it as a failure.
            return 0;
        }
        #endregion
    }
}
