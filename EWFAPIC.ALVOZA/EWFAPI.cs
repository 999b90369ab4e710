/*
 * Exposes entry points of the native EWFNET.dll as static extern methods, each taking the drive as
 * a ref string marshaled as a VB-style by-reference string, so the native side can write back into
 * the caller's variable. The control calls (enable, disable with optional commit, commit, live
 * commit-and-disable, clear pending command) return a long, and the three status queries return a
 * string built from the native result. No state is kept here: every call goes straight to the DLL.
 * SetLastError lets Marshal.GetLastWin32Error be read right after a call.
 */
using System;
using System.Runtime.InteropServices;

namespace EWFAPIC.ALVOZA
{
    /// <summary>
    /// With ExactSpelling set, each EntryPoint must match the DLL export exactly, including case,
    /// as in EWFStatus_Type versus EwfEnable, and no A or W suffix is tried. Callers must pass a
    /// string variable, not a literal, for the drive, because it goes by ref.
    /// </summary>
    public class EWFAPI
    {

        //EWFNET

        //Enable EWF
        [DllImport("EWFNET.dll", EntryPoint = "EwfEnable", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
        public static extern long EwfEnable([MarshalAs(UnmanagedType.VBByRefStr)] ref string DriveH);

        //Disable EWF
        [DllImport("EWFNET.dll", EntryPoint = "EwfDisable", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
        public static extern long EwfDisable([MarshalAs(UnmanagedType.VBByRefStr)] ref string DriveH, [MarshalAs(UnmanagedType.Bool)] bool fCommit);

        //Commit and Disable Now
        [DllImport("EWFNET.dll", EntryPoint = "EwfCommitandDisableLive", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
        public static extern long EwfCommitandDisableLive([MarshalAs(UnmanagedType.VBByRefStr)] ref string DriveH);

        //Commit and Keep Enabled, esto es nativo de EWFNET.dll
        [DllImport("EWFNET.dll", EntryPoint = "EwfCommit", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
        public static extern long EwfCommit([MarshalAs(UnmanagedType.VBByRefStr)] ref string DriveH);

        //Clear command to override other pending EWF commands for next restart
        //Comando nativo de EWFNET.dll
        [DllImport("EWFNET.dll", EntryPoint = "EwfClearCommand", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
        public static extern long EwfClearCommand([MarshalAs(UnmanagedType.VBByRefStr)] ref string DriveH);

        //Type of EWF
        [DllImport("EWFNET.dll", EntryPoint = "EWFStatus_Type", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
        public static extern string EWFStatus_Type([MarshalAs(UnmanagedType.VBByRefStr)] ref string DriveH);

        //Status of EWF
        [DllImport("EWFNET.dll", EntryPoint = "EWFStatus_State", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
        public static extern string EWFStatus_State([MarshalAs(UnmanagedType.VBByRefStr)] ref string DriveH);

        //Command to be done
        [DllImport("EWFNET.dll", EntryPoint = "EWFStatus_Command", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
        public static extern string EWFStatus_Command([MarshalAs(UnmanagedType.VBByRefStr)] ref string DriveH);

    }
}
