// Stand-in for the vendor's styling library SDS.Components (SDS.Components.DesignManager.RuntimeDesigner, and the
// enum SDSDataCore.DesignManager.DesignStyleType), which can't be had. Application styling is cosmetic: setStyle
// only records the chosen style, getViewDesigns lists the styles for the settings dialog's combo.
// Written from the callers dlgEinstellungen.2.vb, dlgEinstellungen_Allgemein.vb and Adressen.3.vb.
using System.Data;

namespace SDS.Components.DesignManager
{
    public static class RuntimeDesigner
    {
        /// <summary>The style last set (a SDSDataCore.DesignManager.DesignStyleType number).</summary>
        public static int CurrentStyle { get; private set; }

        /// <summary>Sets the application's style: recorded only, the look stays as it is.</summary>
        public static void setStyle(int style)
        {
            CurrentStyle = style;
        }

        /// <summary>The styles to choose from: a table with the columns id and AliasName.</summary>
        public static DataTable getViewDesigns()
        {
            var dt = new DataTable("Designs");
            dt.Columns.Add("id", typeof(int));
            dt.Columns.Add("AliasName", typeof(string));
            dt.Rows.Add((int)SDSDataCore.DesignManager.DesignStyleType.Standard, "Standard");
            dt.Rows.Add((int)SDSDataCore.DesignManager.DesignStyleType.OFFICE2007, "Office 2007");
            return dt;
        }
    }
}

namespace SDSDataCore
{
    public static class DesignManager
    {
        public enum DesignStyleType
        {
            Standard = 0,
            OFFICE2007 = 1
        }
    }
}
