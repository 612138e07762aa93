// Stands in for Infragistics WinForms 11.1 (Infragistics.Win.UltraWinListView and Infragistics.Win.UltraWinSchedule).
// UltraListView wraps a WinForms ListView; the schedule types keep an active day and show a MonthCalendar /
// DateTimePicker. Written from the callers in ElroVio.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinListView
{
    public enum UltraListViewStyle { Details = 0, List = 1, Icons = 2, Tiles = 3, Thumbnails = 4 }
    public enum SelectionType { Default = 0, None = 1, Single = 2, Extended = 3 }

    public class ItemActivatedEventArgs : EventArgs
    {
        public ItemActivatedEventArgs(UltraListViewItem item) { Item = item; }
        public UltraListViewItem Item { get; private set; }
    }

    public class ItemDoubleClickEventArgs : EventArgs
    {
        public ItemDoubleClickEventArgs(UltraListViewItem item) { Item = item; }
        public UltraListViewItem Item { get; private set; }
    }

    public delegate void ItemActivatedEventHandler(object sender, ItemActivatedEventArgs e);
    public delegate void ItemDoubleClickEventHandler(object sender, ItemDoubleClickEventArgs e);

    public class UltraListViewDetailsSettings { public Size ImageSize { get; set; } }
    public class UltraListViewIconsSettings { public Size ImageSize { get; set; } }
    public class UltraListViewListSettings { public Size ImageSize { get; set; } }
    public class UltraListViewThumbnailsSettings { public Size ImageSize { get; set; } }
    public class UltraListViewItemSettings
    {
        public object DefaultImage { get; set; }
        /// <summary>
        /// Ignored: the wrapped ListView always has MultiSelect false, so at most one item is
        /// selected. Infragistics lets Extended select several items.
        /// </summary>
        public SelectionType SelectionType { get; set; }
    }

    public class UltraListViewItem
    {
        internal UltraListView owner;
        internal ListViewItem lvi;
        private object value;
        public UltraListViewItem() { }
        public UltraListViewItem(string key) { Key = key; }
        public UltraListViewItem(string key, object value) { Key = key; this.value = value; }
        public string Key { get; set; }
        public object Tag { get; set; }
        public Infragistics.Win.Appearance Appearance { get; } = new Infragistics.Win.Appearance();
        public object Value
        {
            get { return value; }
            set { this.value = value; if (lvi != null) lvi.Text = Convert.ToString(value); }
        }
        public string Text { get { return Convert.ToString(value); } }
        public int Index { get { return owner == null ? -1 : owner.Items.IndexOf(this); } }
        public void BringIntoView() { try { lvi?.EnsureVisible(); } catch { } }
        public bool IsActive { get { return owner != null && owner.ActiveItem == this; } }
    }

    public class UltraListViewItemsCollection : IEnumerable<UltraListViewItem>
    {
        private readonly List<UltraListViewItem> list = new List<UltraListViewItem>();
        private readonly UltraListView owner;
        internal UltraListViewItemsCollection(UltraListView o) { owner = o; }
        public int Count { get { return list.Count; } }
        public UltraListViewItem this[int index] { get { return list[index]; } }
        public UltraListViewItem this[string key] { get { return list.Find(i => i.Key == key); } }
        public int IndexOf(UltraListViewItem i) { return list.IndexOf(i); }
        public UltraListViewItem Add(UltraListViewItem item) { item.owner = owner; list.Add(item); owner.AddShown(item); return item; }
        public UltraListViewItem Add(string key, object value) { return Add(new UltraListViewItem(key, value)); }
        public void Clear() { list.Clear(); owner.ClearShown(); }
        public bool Exists(string key) { return this[key] != null; }
        public IEnumerator<UltraListViewItem> GetEnumerator() { return list.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return list.GetEnumerator(); }
    }

    public class UltraListView : Control, ISupportInitialize
    {
        private readonly ListView lv;
        /// <summary>
        /// Every view uses this one 48 by 48 image list, and the ImageSize values in the
        /// ViewSettings objects are never read. Infragistics sizes item images per view from those
        /// settings.
        /// </summary>
        private readonly ImageList images = new ImageList { ImageSize = new Size(48, 48), ColorDepth = ColorDepth.Depth32Bit };
        private UltraListViewStyle view;
        private UltraListViewItem activeItem;

        public UltraListView()
        {
            Items = new UltraListViewItemsCollection(this);
            lv = new ListView { Dock = DockStyle.Fill, MultiSelect = false, HideSelection = false, View = System.Windows.Forms.View.LargeIcon, LargeImageList = images, SmallImageList = images };
            lv.SelectedIndexChanged += (s, e) =>
            {
                if (lv.SelectedItems.Count == 0) return;
                var it = lv.SelectedItems[0].Tag as UltraListViewItem;
                if (it != null && it != activeItem) { activeItem = it; ItemActivated?.Invoke(this, new ItemActivatedEventArgs(it)); }
            };
            lv.DoubleClick += (s, e) =>
            {
                if (lv.SelectedItems.Count == 0) return;
                var it = lv.SelectedItems[0].Tag as UltraListViewItem;
                if (it != null) ItemDoubleClick?.Invoke(this, new ItemDoubleClickEventArgs(it));
            };
            Controls.Add(lv);
        }

        public UltraListViewItemsCollection Items { get; private set; }
        public UltraListViewItemSettings ItemSettings { get; } = new UltraListViewItemSettings();
        public UltraListViewDetailsSettings ViewSettingsDetails { get; } = new UltraListViewDetailsSettings();
        public UltraListViewIconsSettings ViewSettingsIcons { get; } = new UltraListViewIconsSettings();
        public UltraListViewListSettings ViewSettingsList { get; } = new UltraListViewListSettings();
        public UltraListViewThumbnailsSettings ViewSettingsThumbnails { get; } = new UltraListViewThumbnailsSettings();
        public object BorderStyle { get; set; }
        public object UseFlatMode { get; set; }
        public object UseOsThemes { get; set; }

        public event ItemActivatedEventHandler ItemActivated;
        public event ItemDoubleClickEventHandler ItemDoubleClick;

        public UltraListViewStyle View
        {
            get { return view; }
            set
            {
                view = value;
                switch (value)
                {
                    case UltraListViewStyle.Details: lv.View = System.Windows.Forms.View.Details; break;
                    case UltraListViewStyle.List: lv.View = System.Windows.Forms.View.List; break;
                    case UltraListViewStyle.Tiles: lv.View = System.Windows.Forms.View.Tile; break;
                    default: lv.View = System.Windows.Forms.View.LargeIcon; break;
                }
                if (value == UltraListViewStyle.Details && lv.Columns.Count == 0) lv.Columns.Add("", 300);
            }
        }

        public UltraListViewItem ActiveItem
        {
            get { return activeItem; }
            set
            {
                activeItem = value;
                if (value?.lvi != null) { value.lvi.Selected = true; value.lvi.Focused = true; }
            }
        }

        internal void AddShown(UltraListViewItem item)
        {
            var lvi = new ListViewItem(Convert.ToString(item.Value)) { Tag = item, Name = item.Key };
            var img = item.Appearance.GetType().GetProperty("Image")?.GetValue(item.Appearance, null) as Image;
            if (img != null) { images.Images.Add(img); lvi.ImageIndex = images.Images.Count - 1; }
            item.lvi = lvi;
            lv.Items.Add(lvi);
        }

        internal void ClearShown() { lv.Items.Clear(); activeItem = null; }

        public void BeginInit() { }
        public void EndInit() { }
    }
}

namespace Infragistics.Win.UltraWinSchedule
{
    public enum DayDisplayStyle { Default = 0, Standard = 1, Office2010 = 2 }
    public enum DayOfWeekCaptionStyle { ShortDescription = 0, LongAbbreviated = 1, LongDescription = 2, FirstLetter = 3 }
    public enum SelectType { None = 0, Single = 1, Extended = 2, SingleAutoDrag = 3, ExtendedAutoDrag = 4 }
    public enum ViewStyle { Default = 0, Standard = 1, Office2003 = 2, Office2007 = 3, Office2010 = 4 }

    public class AfterActiveDayChangedEventArgs : EventArgs
    {
        public AfterActiveDayChangedEventArgs(Day day) { Day = day; }
        public Day Day { get; private set; }
    }

    public delegate void AfterActiveDayChangedEventHandler(object sender, AfterActiveDayChangedEventArgs e);

    /// <summary>The day view; also the base of the Day that GetDay returns (the code keeps one in a variable of this type).</summary>
    public class UltraCalendarDay
    {
        public virtual bool Activated { get; set; }
    }

    public class Week
    {
        internal Week(DateTime anyDate)
        {
            var d = anyDate.Date;
            int diff = ((int)d.DayOfWeek + 6) % 7;
            FirstDate = d.AddDays(-diff);
            WeekNumber = CultureInfo.GetCultureInfo("de-DE").Calendar.GetWeekOfYear(d, CalendarWeekRule.FirstFourDayWeek, DayOfWeek.Monday);
        }
        public DateTime FirstDate { get; private set; }
        public DateTime LastDate { get { return FirstDate.AddDays(6); } }
        public int WeekNumber { get; private set; }
    }

    public class Day : UltraCalendarDay
    {
        private readonly UltraCalendarInfo info;
        internal Day(UltraCalendarInfo info, DateTime date) { this.info = info; Date = date.Date; }
        public DateTime Date { get; private set; }
        public Week Week { get { return new Week(Date); } }
        public DayOfWeek DayOfWeek { get { return Date.DayOfWeek; } }
        public bool Selected { get; set; }
        public override bool Activated
        {
            get { return info.ActiveDay != null && info.ActiveDay.Date == Date; }
            set { if (value) info.ActivateDay(Date); }
        }
    }

    public class DayOfWeekLook
    {
        public DayOfWeekLook(DayOfWeek day) { DayOfWeek = day; }
        public DayOfWeek DayOfWeek { get; private set; }
        public Infragistics.Win.Appearance Appearance { get; set; }
    }

    public class DaysOfWeekLookCollection : IEnumerable<DayOfWeekLook>
    {
        private readonly List<DayOfWeekLook> list = new List<DayOfWeekLook>();
        public int Count { get { return list.Count; } }
        public DayOfWeekLook this[int index] { get { return list[index]; } }
        public DayOfWeekLook this[DayOfWeek day] { get { var l = list.Find(x => x.DayOfWeek == day); if (l == null) { l = new DayOfWeekLook(day); list.Add(l); } return l; } }
        public DayOfWeekLook Add(DayOfWeekLook l) { list.Add(l); return l; }
        public IEnumerator<DayOfWeekLook> GetEnumerator() { return list.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return list.GetEnumerator(); }
    }

    public class UltraCalendarInfo : Component, ISupportInitialize
    {
        private Day activeDay;
        public UltraCalendarInfo() { }
        public UltraCalendarInfo(IContainer container) { container?.Add(this); }

        public object SelectTypeDay { get; set; }
        public bool AllowAllDayEvents { get; set; }
        public bool UseAppStyling { get; set; } = true;
        public Day ActiveDay { get { return activeDay; } }

        public event AfterActiveDayChangedEventHandler AfterActiveDayChanged;
        internal event EventHandler ActiveDayChangedInternal;

        public Day GetDay(DateTime date, bool create) { return new Day(this, date); }
        public Day GetDay(object date, bool create) { return GetDay(Convert.ToDateTime(date), create); }

        public void ActivateDay(DateTime date)
        {
            if (activeDay != null && activeDay.Date == date.Date) return;
            activeDay = new Day(this, date);
            ActiveDayChangedInternal?.Invoke(this, EventArgs.Empty);
            AfterActiveDayChanged?.Invoke(this, new AfterActiveDayChangedEventArgs(activeDay));
        }

        public void ActivateDay(object date) { ActivateDay(Convert.ToDateTime(date)); }

        public void BeginInit() { }
        public void EndInit() { }
    }

    public class UltraCalendarLook : Component, ISupportInitialize
    {
        public UltraCalendarLook() { }
        public UltraCalendarLook(IContainer container) { container?.Add(this); }
        public Infragistics.Win.Appearance ActiveDayAppearance { get; set; }
        public Infragistics.Win.Appearance MonthHeaderAppearance { get; set; }
        public Infragistics.Win.Appearance DayOfWeekHeaderAppearance { get; set; }
        public Infragistics.Win.Appearance WeekHeaderAppearance { get; set; }
        public Infragistics.Win.Appearance AlternateMonthDayAppearance { get; set; }
        public Infragistics.Win.Appearance DayAppearance { get; set; }
        public Infragistics.Win.Appearance TodayAppearance { get; set; }
        public ViewStyle ViewStyle { get; set; }
        public DaysOfWeekLookCollection DaysOfWeekLook { get; } = new DaysOfWeekLookCollection();
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class VisibleMonth
    {
        internal VisibleMonth(DateTime first) { FirstDate = new DateTime(first.Year, first.Month, 1); }
        public DateTime FirstDate { get; private set; }
        public int Month { get { return FirstDate.Month; } }
        public int Year { get { return FirstDate.Year; } }
        public WeeksCollection Weeks { get { return new WeeksCollection(FirstDate); } }
    }

    public class WeeksCollection
    {
        private readonly DateTime first;
        internal WeeksCollection(DateTime first) { this.first = first; }
        public int Count { get { return 6; } }
        public Week this[int index] { get { return new Week(first.AddDays(7 * index)); } }
    }

    public class VisibleMonthsCollection
    {
        private readonly UltraMonthViewMulti owner;
        internal VisibleMonthsCollection(UltraMonthViewMulti o) { owner = o; }
        /// <summary>
        /// The count is fixed at one, and MonthDimensions is never read. In Infragistics,
        /// MonthDimensions sets how many months the view shows, in rows and columns.
        /// </summary>
        public int Count { get { return 1; } }
        public VisibleMonth this[int index] { get { return new VisibleMonth(owner.FirstVisibleDate.AddMonths(index)); } }
    }

    /// <summary>A month view on a WinForms MonthCalendar; picking a date activates it in the CalendarInfo.</summary>
    public class UltraMonthViewMulti : Control, ISupportInitialize
    {
        private readonly MonthCalendar cal;
        private UltraCalendarInfo calendarInfo;
        private bool syncing;

        public UltraMonthViewMulti()
        {
            SetStyle(ControlStyles.SupportsTransparentBackColor, true);
            cal = new MonthCalendar { MaxSelectionCount = 1, Dock = DockStyle.Fill, ShowWeekNumbers = true };
            cal.DateSelected += (s, e) =>
            {
                if (syncing) return;
                calendarInfo?.ActivateDay(e.Start);
            };
            cal.MouseDown += (s, e) => { if (e.Clicks == 2) OnDoubleClick(e); }; // Mono's MonthCalendar raises no DoubleClick
            cal.KeyDown += (s, e) => OnKeyDown(e);
            Controls.Add(cal);
            OnFontChanged(EventArgs.Empty);
        }

        protected override void OnFontChanged(EventArgs e) { base.OnFontChanged(e); FitMonth(); }
        protected override void OnClientSizeChanged(EventArgs e) { base.OnClientSizeChanged(e); FitMonth(); }
        // The month stands whole within the control (Mono's MonthCalendar cuts what it can't hold).
        private void FitMonth() { if (cal != null) cal.Font = Infragistics.Win.UltraWinEditors.CalendarFont.Fitting(Font, ClientSize, cal.ShowWeekNumbers); }

        internal DateTime FirstVisibleDate
        {
            get { try { return cal.GetDisplayRange(false).Start; } catch { return new DateTime(DateTime.Today.Year, DateTime.Today.Month, 1); } }
        }

        public UltraCalendarInfo CalendarInfo
        {
            get { return calendarInfo; }
            set
            {
                if (calendarInfo != null) calendarInfo.ActiveDayChangedInternal -= InfoDayChanged;
                calendarInfo = value;
                if (calendarInfo != null) calendarInfo.ActiveDayChangedInternal += InfoDayChanged;
            }
        }

        private void InfoDayChanged(object sender, EventArgs e)
        {
            var d = calendarInfo?.ActiveDay;
            if (d == null) return;
            syncing = true;
            try { cal.SetDate(d.Date); } catch { } finally { syncing = false; }
        }

        public VisibleMonthsCollection VisibleMonths { get { return new VisibleMonthsCollection(this); } }
        /// <summary>
        /// Only stored. None of its appearances reach the MonthCalendar, while Infragistics draws
        /// days, headers and today from this look.
        /// </summary>
        public UltraCalendarLook CalendarLook { get; set; }
        public Size MinimumDaySize { get; set; }
        public object MonthHeaderPadding { get; set; }
        public object MonthPadding { get; set; }
        public object UseOsThemes { get; set; }
        public bool UseAppStyling { get; set; } = true;
        public bool WeekNumbersVisible { get { return cal.ShowWeekNumbers; } set { cal.ShowWeekNumbers = value; FitMonth(); } }
        public object AllowMonthPopup { get; set; }
        public Infragistics.Win.Appearance Appearance { get; set; }
        public DayDisplayStyle DayDisplayStyle { get; set; }
        public DayOfWeekCaptionStyle DayOfWeekCaptionStyle { get; set; }
        public object MonthScrollButtonsVisible { get; set; }
        public object UseFlatMode { get; set; }
        public object BorderStyleDay { get; set; }
        public object BorderStyleMonthHeader { get; set; }
        public Infragistics.Win.Appearance MonthScrollButtonAppearance { get; set; }
        public int MonthScrollChange { get; set; }
        public Infragistics.Win.Appearance YearScrollButtonAppearance { get; set; }
        public object YearScrollButtonsVisible { get; set; }
        /// <summary>
        /// Only stored. The MonthCalendar always shows the month count it chooses for itself, not
        /// the rows and columns asked for here.
        /// </summary>
        public object MonthDimensions { get; set; }

        public void BeginInit() { }
        public void EndInit() { }
    }

    /// <summary>A date drop-down on a WinForms DateTimePicker; Value is a Date or DBNull (when AllowNull).</summary>
    public class UltraCalendarCombo : Control, ISupportInitialize
    {
        private readonly DateTimePicker dtp;
        private object value = DBNull.Value;
        private bool syncing;

        public UltraCalendarCombo()
        {
            dtp = new DateTimePicker { Dock = DockStyle.Fill, Format = DateTimePickerFormat.Short, ShowCheckBox = true, Checked = false };
            dtp.ValueChanged += (s, e) =>
            {
                if (syncing) return;
                value = dtp.Checked || !AllowNull ? (object)dtp.Value.Date : DBNull.Value;
                ValueChanged?.Invoke(this, EventArgs.Empty);
            };
            Controls.Add(dtp);
            Height = dtp.PreferredHeight;
            OnFontChanged(EventArgs.Empty);
        }

        protected override void OnFontChanged(EventArgs e) { base.OnFontChanged(e); dtp.CalendarFont = Infragistics.Win.UltraWinEditors.CalendarFont.Fitting(Font); }
        // the focus given to the combo (Focus) goes on to its date box, which takes the keys
        protected override void OnGotFocus(EventArgs e) { base.OnGotFocus(e); dtp.Focus(); }

        public bool AllowNull { get; set; } = true;
        public UltraCalendarInfo CalendarInfo { get; set; }
        public UltraCalendarLook CalendarLook { get; set; }
        public string Format { get { return dtp.CustomFormat; } set { dtp.Format = DateTimePickerFormat.Custom; dtp.CustomFormat = value; } }
        /// <summary>
        /// This label is never displayed. With no value, the picker shows its cleared check box
        /// next to a date. Infragistics shows this text in the editor while Value is null.
        /// </summary>
        public string NullDateLabel { get; set; }
        public event EventHandler ValueChanged;

        public object Value
        {
            get { return value; }
            set
            {
                syncing = true;
                try
                {
                    if (value == null || value is DBNull || (value is string s && s.Length == 0))
                    {
                        this.value = DBNull.Value;
                        dtp.Checked = false;
                    }
                    else
                    {
                        var d = Convert.ToDateTime(value);
                        this.value = d;
                        if (d >= dtp.MinDate && d <= dtp.MaxDate) dtp.Value = d;
                        dtp.Checked = true;
                    }
                }
                finally { syncing = false; }
                ValueChanged?.Invoke(this, EventArgs.Empty);
            }
        }

        public DateTime DateValue { get { return value is DateTime d ? d : DateTime.MinValue; } }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
