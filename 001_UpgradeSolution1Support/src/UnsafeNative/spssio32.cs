/*
 * Declares P/Invoke bindings to functions in spssio32.dll that open, fill and close a data file
 * through an int handle. Every declaration but spssSysmisVal returns an int. With VBByRefStr
 * marshaling, a string parameter goes as a by-reference buffer, so any change the native code
 * makes comes back into the caller's string.
 */
using System.Runtime.InteropServices;

namespace UpgradeSolution1Support.UnsafeNative
{
    /// <summary>
    /// The native entry points of the SPSS I/O library. Strings go by reference as ANSI text, as
    /// the VB6 declarations passed them.
    /// </summary>
    public static class spssio32
    {
        [DllImport("spssio32.dll")]
        public static extern int spssCloseWrite(int handle);

        [DllImport("spssio32.dll")]
        public static extern int spssCommitCaseRecord(int handle);

        [DllImport("spssio32.dll")]
        public static extern int spssCommitHeader(int handle);

        /// <summary>
        /// varHandle receives the variable's handle as a double. spssSetValueChar and
        /// spssSetValueNumeric take that value as their own varHandle argument.
        /// </summary>
        [DllImport("spssio32.dll")]
        public static extern int spssGetVarHandle(int handle, [MarshalAs(UnmanagedType.VBByRefStr)] ref string varName, ref double varHandle);

        /// <summary>
        /// handle receives, by reference, the int that every other declaration here except
        /// spssSysmisVal takes as its first argument.
        /// </summary>
        [DllImport("spssio32.dll")]
        public static extern int spssOpenWrite([MarshalAs(UnmanagedType.VBByRefStr)] ref string fileName, ref int handle);

        [DllImport("spssio32.dll")]
        public static extern int spssSetCompression(int handle, int compSwitch);

        [DllImport("spssio32.dll")]
        public static extern int spssSetValueChar(int handle, double varHandle, [MarshalAs(UnmanagedType.VBByRefStr)] ref string value);

        [DllImport("spssio32.dll")]
        public static extern int spssSetValueNumeric(int handle, double varHandle, double value);

        [DllImport("spssio32.dll")]
        public static extern int spssSetVarLabel(int handle, [MarshalAs(UnmanagedType.VBByRefStr)] ref string varName, [MarshalAs(UnmanagedType.VBByRefStr)] ref string varLabel);

        [DllImport("spssio32.dll")]
        public static extern int spssSetVarName(int handle, [MarshalAs(UnmanagedType.VBByRefStr)] ref string varName, int varType);

        /// <summary>
        /// The only declaration here that returns a double rather than an int.
        /// </summary>
        [DllImport("spssio32.dll")]
        public static extern double spssSysmisVal();
    }
}
