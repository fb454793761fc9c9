/*
 * Reads machine identification and hardware details and reduces each to a small integer code.
 * Three methods query WMI, one scans a text file, and GetCMOSFormat drives a native register
 * interface through ReadCameraRegister. The methods share no state and can be called in any order.
 * Failures come back as negative codes rather than exceptions, except for file read errors in
 * GetOsVersion. Concurrent callers of GetCMOSFormat would interleave their register writes on the
 * same offsets.
 */
using System;
using System.Management;

using System.Runtime.InteropServices;
using System.Threading;

using System.IO;

namespace EcatDeviceInfo
{
    public class ModelInfo
    {
        /// <summary>
        /// Native entry points used only by ReadCameraRegister, which always passes Driver 0 and
        /// Kind 0 or 1; a read result of -1 is treated as a failed read during polling.
        /// </summary>
        [DllImport("FH-Driver.dll", EntryPoint = "ReadDwordData")]
        public extern static int ReadDwordData(int Driver, int Kind, UInt32 offset);

        [DllImport("FH-Driver.dll", EntryPoint = "WriteDwordData")]
        public extern static int WriteDwordData(int Driver, int Kind, UInt32 offset, UInt32 DwordData);

        /// <summary>
        /// Values returned by GetOsVersion: -1 when no marker line is found, 0 or 1 for the two
        /// recognised markers.
        /// </summary>
        private enum WinVersion
        {
            NonWinVer = -1  ,
            WinVer7     = 0  ,
            WinVer10    = 1  ,
        }

        /// <summary>
        /// Packs the product identifying number into one integer: four hex digits of model code in
        /// bits 16 to 31, a revision byte in bits 8 to 15 and a two-digit hex sequence in bits 0 to
        /// 7. It returns -1 if the WMI query fails and -2 if the text cannot be parsed or packed.
        /// </summary>
        public static int GetSCSerial()
        {
            int    ret = -1 ;
            string serial = "";
            UInt32 reg_data = 0 ;

            try
            {
                ManagementClass mc = new ManagementClass("Win32_ComputerSystemProduct");
                ManagementObjectCollection moc = mc.GetInstances();
                // With several instances the last one wins; with none, serial stays empty, pads to
                // "0000000" and the method returns 0.
                foreach (ManagementObject mo in moc)
                {
                    serial = mo.Properties["IdentifyingNumber"].Value.ToString();
                }
            }
            catch   ( Exception )
            {
                ret = -1 ;
                goto FUNC_END ;
            }

            if( serial == null ) serial = "0" ;

            serial = serial.Trim();

            try
            {
                // Forces exactly seven characters: longer text is cut to its first seven, shorter
                // text is left-padded with zeros, so "123" becomes "0000123".
                if( 7 < serial.Length  )
                {
                    serial = serial.Substring( 0 , 7 ) ;
                }
                else if( serial.Length < 7 ) 
                {
                    int len = serial.Length;
                    for(int i=0; i < (7-len); i++)
                    {
                        serial = "0"+serial ;
                    }
                }

                string model_code   = serial.Substring(0, 4) ;

                string mother_rev   = serial.Substring(4, 1) ;

                //16進2桁の数値として榴斑できるように
                if( mother_rev == "X" )
                {
                    // The mapped text is parsed as hex below, so "10" yields 0x10 (16), not ten; a
                    // digit such as "3" becomes "03", which is 0x03.
                    mother_rev = "10";
                }
                else if( mother_rev == "Y" )
                {
                    mother_rev = "11";
                }
                else if( mother_rev == "Z" )
                {
                    mother_rev = "12";
                }
                else
                {
                    mother_rev = "0"+mother_rev;
                }

                string seqial_no    = serial.Substring(5, 2) ;

                // Example: "1A2BX07" gives 0x1A2B0000 | 0x1000 | 0x07 = 0x1A2B1007. Non-hex
                // characters throw FormatException here and lead to -2.
                reg_data = Convert.ToUInt32( model_code, 16 ) << 16;
                reg_data |= Convert.ToUInt32( mother_rev, 16 ) << 8;
                reg_data |= Convert.ToUInt32( seqial_no, 16 ) ;

                // Convert.ToInt32 throws OverflowException when bit 31 is set, as with a model
                // code from 8000 upward, so such serials return -2 instead of a negative number.
                ret = Convert.ToInt32( reg_data );

            }
            catch   ( Exception )
            {
                ret = -2 ;
                goto FUNC_END ;
            }
            
FUNC_END:
            return ret ;
        }

        /// <summary>
        /// Returns the byte read by ReadCameraRegister with command 0 only when it lies in 0x2a to
        /// 0x35. Any other value returns -1, including ReadCameraRegister's own -1 after a timeout.
        /// </summary>
        public static int GetCMOSFormat()
        {
            int ret  = -1 ;
            int read = 0 ;

            read = ReadCameraRegister( 0 ) ;

            switch ( read )
            {
                case 0x2a:
                    ret = 0x2a ;
                    break;
    
                case 0x2b:
                    ret = 0x2b ;
                    break;
    
                case 0x2c:
                    ret = 0x2c ;
                    break;
    
                case 0x2d:
                    ret = 0x2d ;
                    break;
    
                case 0x2e:
                    ret = 0x2e ;
                    break;
    
                case 0x2f:
                    ret = 0x2f ;
                    break;
    
                case 0x30:
                    ret = 0x30 ;
                    break;
    
                case 0x31:
                    ret = 0x31 ;
                    break;
    
                case 0x32:
                    ret = 0x32 ;
                    break;
    
                case 0x33:
                    ret = 0x33 ;
                    break;
    
                case 0x34:
                    ret = 0x34 ;
                    break;
    
                case 0x35:
                    ret = 0x35 ;
                    break;
    
                default:
                    ret = -1 ;
                    goto FUNC_END ;
            }

FUNC_END:
            return ret ;
        }

        /// <summary>
        /// Returns 0 or 2 only when the first OEM string of the computer system is exactly "00" or
        /// "02"; any other text, a missing array or a query failure gives -1.
        /// </summary>
        public static int GetCPUSpeed()
        {
            int    ret = -1;
            string str = "";

            try
            {
                ManagementObjectSearcher searcher = new ManagementObjectSearcher("SELECT * FROM Win32_ComputerSystem");
                ManagementObjectCollection moc = searcher.Get();

                // Count check
                if (moc.Count != 0)
                {
                    foreach (ManagementBaseObject obj in moc)
                    {
                        // An instance whose array is null leaves str unchanged, so the last
                        // instance with a non-null array decides. An empty array throws
                        // IndexOutOfRangeException, which the catch turns into -1.
                        string[] strArray = obj["OEMStringArray"] as string[];

                        // NullCheck
                        if (strArray != null)
                        {
                            str = strArray[0];
                        }
                    }
                }

                if (str == "00" || str == "02" )
                {
                    ret = Convert.ToInt32(str);
                }
                else
                {
                    ret = -1;
                }
            }
            catch (Exception)
            {
                ret = -1;
            }

            return ret;
        }

        /// <summary>
        /// Parses the product Version as a decimal integer. It returns 0, 1, 3, 4 or 8 unchanged,
        /// returns 0 for any other number or for unparsable text, and returns -1 only when the WMI
        /// query throws.
        /// </summary>
        public static int GetModelCode()
        {
            int     ret     = -1;
            UInt32  digit   = 0;
            string  version = "";

            try
            {
                ManagementClass mc = new ManagementClass("Win32_ComputerSystemProduct");
                ManagementObjectCollection moc = mc.GetInstances();
                foreach (ManagementObject mo in moc)
                {
                    version = mo.Properties["Version"].Value.ToString();
                }
            }
            catch (Exception)
            {
                ret = -1;
                goto FUNC_END;
            }

            // TryParse uses decimal, so "08" parses to 8, while text such as "1.0" fails and falls
            // to 0.
            if (UInt32.TryParse(version, out digit))
            {
                if ( digit == 0x00 )
                {
                    ret = 0x00 ;
                }
                else if (digit == 0x01)
                {
                    ret = 0x01 ;
                }

                else if (digit == 0x03)
                {
                    ret = 0x03 ;
                }
                else if (digit == 0x04)
                {
                    ret = 0x04 ;
                }
                else if (digit == 0x08)
                {
                    ret = 0x08 ;
                }
                else
                {
                    ret = 0x00 ;
                }
            }
            else
            {
                ret = 0x00;
            }

FUNC_END:
            return ret;
        }

        /// <summary>
        /// Scans a fixed text file line by line and stops at the first line containing either
        /// marker, so the earlier marker wins if both appear. A missing file gives -1, and read
        /// errors are not caught.
        /// </summary>
        public static int GetOsVersion()
        {
            string   m_os_version = "";
            
            int      OS_VER   = (int)(WinVersion.NonWinVer);
            string   filePath = @"C:\Windows\os_version.txt";

            if (System.IO.File.Exists(filePath) == true)
            {
                using (StreamReader sr = new System.IO.StreamReader(filePath))
                {
                    while ((m_os_version = sr.ReadLine()) != null)
                    {
                        if (m_os_version.Contains("FHV_Win10") == true )
                        {
                            OS_VER = (int)(WinVersion.WinVer10);
                            break;
                        }
                        else if (m_os_version.Contains("FHV_WES7") == true )
                        {
                            OS_VER = (int)(WinVersion.WinVer7);
                            break;
                        }
                    }
                }
            }
            return OS_VER;
        }

        /// <summary>
        /// Writes a fixed command sequence to offset 0x100, with readComannd as the fourth value.
        /// It then makes four read steps, each waiting for bit 0 of the word at 0x114 before
        /// reading 0x100. Only the third read is returned. The write to 0x8204 with 0 at the start
        /// is paired with a write of 1 at the end, which runs even after a timeout.
        /// </summary>
        static private int ReadCameraRegister( uint readComannd )
        {
            int  ret   = 0 ;
            int  rData = 0 ;
            bool flag  = false ;
            int  read  = 0 ;
            int  count = 0 ;
            bool termination = false ;

            WriteDwordData(0, 0, 0x00008204, 0x00);

            WriteDwordData( 0 , 1 , 0x108 , 0xC7 ) ;
            WriteDwordData( 0 , 1 , 0x100 , 0x02 ) ;
            WriteDwordData( 0 , 1 , 0x100 , 0x00 ) ;
            WriteDwordData( 0 , 1 , 0x100 , readComannd ) ;
            WriteDwordData( 0 , 1 , 0x100 , 0x01 ) ;
            WriteDwordData( 0 , 1 , 0x100 , 0x00 ) ;
            WriteDwordData( 0 , 1 , 0x100 , 0x03 ) ;

            flag  = false;
            read  = 0 ;
            count = 0 ;

            // Each wait polls at most 100 times with a 10 ms sleep, which sleeps even after the
            // ready bit is seen, so one wait lasts about one second at most.
            while ( flag == false && termination == false)
            {
                read = ReadDwordData( 0 , 1 , 0x114 ) ;

                if (read != -1 && (read & 0x01) == 0x01)
                {
                    flag = true;
                }

                Thread.Sleep( 10 ) ;

                count++ ;

                // termination is shared by every wait: after one times out, the later loops do not
                // run, but their reads still happen and the method returns -1.
                if( 100 <= count )
                {
                    termination = true ;
                    break;
                }
            }

            flag  = false ;
            read  = 0 ;
            count = 0 ;

            while (flag == false && termination == false)
            {
                read = ReadDwordData(0, 1, 0x114);

                if (read != -1 && (read & 0x01) == 0x01)
                {
                    flag = true;
                }

                Thread.Sleep(10);

                count++;

                if (100 <= count)
                {
                    termination = true;
                    break;
                }
            }


            read = ReadDwordData( 0 , 1 , 0x100 ) ;

            flag  = false;
            read  = 0 ;
            count = 0 ;

            while (flag == false && termination == false)
            {
                read = ReadDwordData(0, 1, 0x114);

                if (read != -1 && (read & 0x01) == 0x01)
                {
                    flag = true;
                }

                Thread.Sleep(10);

                count++;

                if (100 <= count)
                {
                    termination = true;
                    break;
                }
            }

            read = ReadDwordData(0, 1, 0x100);

            flag  = false;
            read  = 0 ;
            count = 0 ;

            while (flag == false && termination == false)
            {
                read = ReadDwordData(0, 1, 0x114);

                if (read != -1 && (read & 0x01) == 0x01)
                {
                    flag = true;
                }

                Thread.Sleep(10);

                count++;

                if (100 <= count)
                {
                    termination = true;
                    break;
                }
            }

            read = ReadDwordData(0, 1, 0x100);
            // This value is the result unless a wait timed out; the later read only completes the
            // sequence.
            rData = read;

            flag  = false;
            read  = 0 ;
            count = 0 ;

            while (flag == false && termination == false)
            {
                read = ReadDwordData(0, 1, 0x114);

                if (read != -1 && (read & 0x01) == 0x01)
                {
                    flag = true;
                }

                Thread.Sleep(10);

                count++;

                if (100 <= count)
                {
                    termination = true;
                    break;
                }
            }

            read = ReadDwordData(0, 1, 0x100);

            ret = rData;

            WriteDwordData(0, 0, 0x8204, 0x01);

            // A timeout overrides any data read, so callers cannot tell a timeout from a register
            // value of -1.
            if (termination == true) ret = -1;

            return ret;
        }
    }
}
