// Stands in for Infragistics WinForms 11.1 (Infragistics.Win): the one core type that the toolbars/tabs/dock/
// explorer bar/list view/schedule stand-in (stubs/Infragistics.Win.UltraWinToolbars) needs and that was not yet
// published by the core stand-in. Once the core defines Appearance, this file goes (the core's class replaces it).
namespace Infragistics.Win
{
    public partial class Appearance
    {
        public Appearance() { }
        public object Image { get; set; }
    }
}
