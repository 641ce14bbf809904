// Stand-in for the VB6 list methods of the upgrade tool's Artinsoft.VB6.Gui library, which
// cannot be had here: AddItem and GetListItem on a Windows Forms ComboBox.
using System.Windows.Forms;

namespace Artinsoft.VB6.Gui
{
    public static class ComboBoxHelper
    {
        public static void AddItem(this ComboBox comboBox, string item)
        {
            comboBox.Items.Add(item);
        }

        // Like the VB6 List property, an index outside the list gives an empty string.
        public static string GetListItem(this ComboBox comboBox, int index)
        {
            if (index < 0 || index >= comboBox.Items.Count) return "";
            return comboBox.GetItemText(comboBox.Items[index]);
        }
    }
}
