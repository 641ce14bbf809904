/*
 * Exposes native-interop calls as static pass-through methods. Each method hands its arguments
 * unchanged to the same-named method of UnsafeNative.spssio32 and returns that method's result as
 * is. No state is kept here, and no argument is checked or converted, so return codes and ref
 * outputs come straight from the underlying call. Callers must keep any required call order
 * themselves, since nothing here enforces it.
 */
namespace UpgradeSolution1Support.SafeNative
{
    public static class spssio32
    {
        public static int spssCloseWrite(int handle)
        {
            return UnsafeNative.spssio32.spssCloseWrite(handle);
        }

        public static int spssCommitCaseRecord(int handle)
        {
            return UnsafeNative.spssio32.spssCommitCaseRecord(handle);
        }

        public static int spssCommitHeader(int handle)
        {
            return UnsafeNative.spssio32.spssCommitHeader(handle);
        }

        /// <summary>
        /// Both names are passed by ref, so a value the underlying call writes into varHandle
        /// reaches the caller's variable.
        /// </summary>
        public static int spssGetVarHandle(int handle, ref string varName, ref double varHandle)
        {
            return UnsafeNative.spssio32.spssGetVarHandle(handle, ref varName, ref varHandle);
        }

        /// <summary>
        /// The handle is passed by ref, so the value the underlying call stores in it ends up in
        /// the caller's variable.
        /// </summary>
        public static int spssOpenWrite(ref string fileName, ref int handle)
        {
            return UnsafeNative.spssio32.spssOpenWrite(ref fileName, ref handle);
        }

        public static int spssSetCompression(int handle, int compSwitch)
        {
            return UnsafeNative.spssio32.spssSetCompression(handle, compSwitch);
        }

        public static int spssSetValueChar(int handle, double varHandle, ref string value)
        {
            return UnsafeNative.spssio32.spssSetValueChar(handle, varHandle, ref value);
        }

        public static int spssSetValueNumeric(int handle, double varHandle, double value)
        {
            return UnsafeNative.spssio32.spssSetValueNumeric(handle, varHandle, value);
        }

        public static int spssSetVarLabel(int handle, ref string varName, ref string varLabel)
        {
            return UnsafeNative.spssio32.spssSetVarLabel(handle, ref varName, ref varLabel);
        }

        public static int spssSetVarName(int handle, ref string varName, int varType)
        {
            return UnsafeNative.spssio32.spssSetVarName(handle, ref varName, varType);
        }

        public static double spssSysmisVal()
        {
            return UnsafeNative.spssio32.spssSysmisVal();
        }
    }
}
