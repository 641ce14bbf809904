/*
 * setAction ignores both arguments and only reports CommonDialog.Action as a not-upgraded element.
 */
using System;
using Artinsoft.VB6.Utils;

namespace UpgradeSolution1Support.UpgradeStubs
{
    public static class MSComDlg_CommonDialog
    {
        public static void setAction(object instance, int Action)
        {
            NotUpgradedHelper.NotifyNotUpgradedElement("MSComDlg.CommonDialog.Action");
        }
    }
}
