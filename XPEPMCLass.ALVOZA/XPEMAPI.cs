/*
 * Exposes power actions of the native xpepm.dll as static P/Invoke methods, each returning the
 * native Int32 result.
 */
using System;
using System.Runtime.InteropServices;

namespace XPEPMCLass.ALVOZA
{
    public class XPEMAPI
    {
        /// <summary>
        /// SetLastError lets callers read the native error through Marshal.GetLastWin32Error right
        /// after a call.
        /// </summary>
        [DllImport("xpepm.dll", CharSet = CharSet.Ansi, SetLastError = true, ExactSpelling=true)]//重新启动系统
        public static extern Int32 XPE_ReStart();
        [DllImport("xpepm.dll", CharSet = CharSet.Ansi, SetLastError = true, ExactSpelling = true)]//关闭系统

        public static extern Int32 XPE_Shutdown();
        /// <summary>
        /// The bool argument is marshaled as a four-byte Win32 BOOL by default.
        /// </summary>
        [DllImport("xpepm.dll", CharSet = CharSet.Ansi, SetLastError = true, ExactSpelling = true)]//进入挂起状态
        public static extern Int32 XPE_StandBy(bool Bool);
        [DllImport("xpepm.dll", CharSet = CharSet.Ansi, SetLastError = true, ExactSpelling = true)]//休眠系统
        public static extern Int32 XPE_Hibernate(bool Bool);
    }
}
