Imports System.Data.SqlClient
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Data.SqlServerCe
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Controls.Primitives
Imports System.Windows.Media.Animation
Imports LinqToTwitter
Imports System.Windows.Automation.Peers
Imports System.Runtime.InteropServices.Marshal
Imports Microsoft.Win32

Partial Public Class MainWindow
    Inherits Window

    ''' <summary>
    ''' Changing a field's declared type breaks any Handles clause that names an event the new type
    ''' does not have.
    ''' </summary>
    Friend WithEvents ItemsDataGrid As DataGrid
    ''' <summary>
    ''' Each WithEvents field works as a property: assigning a new control detaches every
    ''' Handles-clause handler from the old instance and attaches it to the new one, and assigning
    ''' Nothing only detaches them.
    ''' </summary>
    Friend WithEvents SaveButton As Button
    Friend WithEvents CancelButton As Button
    Friend WithEvents FormGrid As Grid
    Friend WithEvents DeleteButton2 As Button
    Friend WithEvents EditButton2 As Button
    Friend WithEvents RefreshButton2 As Button
    ''' <summary>
    ''' Any handler of this ComboBox's SelectionChanged event also runs when code sets SelectedIndex
    ''' or SelectedItem, not only when the user picks an item.
    ''' </summary>
    Friend WithEvents FilterComboBox2 As ComboBox
    Friend WithEvents ExportButton3 As Button
    Friend WithEvents ActionPanel As WrapPanel
    Friend WithEvents DetailLabel As Label
    Friend WithEvents ApplyButton2 As Button
    Friend WithEvents ErrorLabel As Label
    Friend WithEvents InputGrid As Grid
    Friend WithEvents ThumbnailImage As Image
    Friend WithEvents StatusBorder As Border
    Friend WithEvents InfoLabel As Label
    ''' <summary>
    ''' A TextBox raises TextChanged on every keystroke and on each assignment to Text, so handlers
    ''' of it can run many times per edit.
    ''' </summary>
    Friend WithEvents TitleTextBox As TextBox
    Friend WithEvents FooterGrid2 As Grid
    Friend WithEvents SidebarGrid As Grid
    Friend WithEvents DetailsGrid As Grid
    Friend WithEvents PreviewGrid As Grid
    Friend WithEvents SearchBox As TextBox
    Friend WithEvents PrintButton2 As Button
    ''' <summary>
    ''' A CheckBox raises Checked and Unchecked as separate events, and with IsThreeState on,
    ''' IsChecked can also be Nothing.
    ''' </summary>
    Friend WithEvents ArchiveCheckBox As CheckBox
    Friend WithEvents NoteTextBox As TextBox
    Friend WithEvents GalleryGrid As Grid
    ''' <summary>
    ''' ProgressBar coerces Value into the Minimum to Maximum range, 0 to 100 by default, so setting
    ''' 150 shows a full bar at 100.
    ''' </summary>
    Friend WithEvents MainProgressBar As ProgressBar
    Friend WithEvents MessageLabel As Label
    Friend WithEvents ShowHiddenCheckBox As CheckBox
    Friend WithEvents SummaryGrid As Grid
    Friend WithEvents HelpButton As Button
    Friend WithEvents ResetButton As Button
    Friend WithEvents ActionButton As Button
    Friend WithEvents SortComboBox As ComboBox
    Friend WithEvents FooterPanel As WrapPanel
    Friend WithEvents TotalLabel As Label
    Friend WithEvents NextButton As Button
    Friend WithEvents PageLabel As Label
    Friend WithEvents PhotoImage As Image
    Friend WithEvents CloseButton As Button
    Friend WithEvents DetailBorder As Border
    Friend WithEvents ModeLabel As Label
    Friend WithEvents NameTextBox As TextBox
    Friend WithEvents ListGrid As Grid
    Friend WithEvents UploadProgressBar As ProgressBar
    Friend WithEvents HistoryGrid As Grid
    Friend WithEvents ArchiveGrid As Grid
    ''' <summary>
    ''' Friend access lets any code in this assembly replace these controls, and each such
    ''' replacement moves Handles-clause handlers to the new control.
    ''' </summary>
    Friend WithEvents PinnedCheckBox As CheckBox
    Friend WithEvents CountTextBox As TextBox
    Friend WithEvents OverlayGrid As Grid
    Friend WithEvents ActionsGrid As Grid
    Friend WithEvents ContentScroller As ScrollViewer
    Friend WithEvents TagPanel2 As WrapPanel
    Friend WithEvents TimestampLabel As Label
    Friend WithEvents ClearButton As Button
    Friend WithEvents ValueLabel As Label
    Friend WithEvents SignatureImage As Image
    Friend WithEvents BackButton As Button
    Friend WithEvents ForwardButton As Button
    Friend WithEvents ConfirmButton As Button
    ''' <summary>
    ''' Until assigned, each field here is Nothing, so reading a member of it throws
    ''' NullReferenceException and no Handles-clause handler runs.
    ''' </summary>
    Friend WithEvents PageSizeComboBox As ComboBox
End Class
