// Stand-in for the VB6 compatibility library's ListBoxItem (Microsoft.VisualBasic.Compatibility.VB6), which is
// not to be had: a list-box entry pairing the text shown (ItemString, also what ToString gives the list box)
// with an integer ItemData.
namespace Microsoft.VisualBasic.Compatibility.VB6
{
    public class ListBoxItem
    {
        public ListBoxItem() { }
        public ListBoxItem(string itemString, int itemData) { ItemString = itemString; ItemData = itemData; }
        public string ItemString { get; set; } = "";
        public int ItemData { get; set; }
        public override string ToString() => ItemString;
    }
}
