using System;
using EcatDeviceInfo;

// Prints what ModelInfo reads of the controller (WMI, files and camera registers through FH-Driver).
static class Program
{
    static void Main()
    {
        Console.WriteLine("serial " + ModelInfo.GetSCSerial());
        Console.WriteLine("model code " + ModelInfo.GetModelCode());
        Console.WriteLine("cpu speed " + ModelInfo.GetCPUSpeed());
        Console.WriteLine("os version " + ModelInfo.GetOsVersion());
        Console.WriteLine("cmos format " + ModelInfo.GetCMOSFormat());
    }
}
