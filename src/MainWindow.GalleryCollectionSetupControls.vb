Imports LinqToTwitter
Imports System.Data.SqlServerCe
Imports System.Windows
Imports System.Windows.Controls
Imports System.Security.Cryptography
Imports System.Windows.Threading
Imports System.Windows.Controls.Primitives

Partial Public Class MainWindow
    Inherits Window

    ''' <summary>
    ''' Each field is declared WithEvents, so methods of this partial class can subscribe to its
    ''' events with Handles clauses. Assigning a control to a field attaches those handlers, and
    ''' assigning a different control moves them to the new instance. Friend gives access to other
    ''' code in the same assembly.
    ''' </summary>
    Friend WithEvents HeaderGrid As Grid
    Friend WithEvents MainGrid As Grid
    Friend WithEvents PageListView As ListView
    Friend WithEvents OverviewGrid As Grid
    Friend WithEvents ToolbarGrid2 As Grid
    Friend WithEvents PreviewScrollViewer As ScrollViewer
    Friend WithEvents PreviewPanel As WrapPanel
    Friend WithEvents TitleLabel As Label
    Friend WithEvents StartButton As Button
    Friend WithEvents StatusLabel As Label
    ''' <summary>
    ''' A WithEvents field stays Nothing until a control is assigned to it, so none of its Handles
    ''' handlers run before then.
    ''' </summary>
    Friend WithEvents PreviewImage As Image
    Friend WithEvents RefreshButton As Button
    Friend WithEvents SaveButton2 As Button
    Friend WithEvents DeleteButton As Button
    Friend WithEvents AddButton2 As Button
    Friend WithEvents GalleryComboBox As ComboBox
    Friend WithEvents ClearButton2 As Button
    ''' <summary>
    ''' A WPF CheckBox exposes IsChecked as a nullable Boolean, so code reading it must handle
    ''' Nothing as well as True and False.
    ''' </summary>
    Friend WithEvents AutoSaveCheckBox As CheckBox
    Friend WithEvents DetailGrid As Grid
    Friend WithEvents SearchGrid As Grid
    Friend WithEvents FilterGrid As Grid
    Friend WithEvents StatusGrid As Grid
    Friend WithEvents ItemListView As ListView
    ''' <summary>
    ''' A WPF TextBox raises TextChanged after each change to its text.
    ''' </summary>
    Friend WithEvents SearchTextBox As TextBox
    Friend WithEvents ExportButton As Button
    Friend WithEvents ImportButton As Button
    Friend WithEvents PrintButton As Button
    Friend WithEvents OptionsGrid As Grid
    Friend WithEvents CloseButton2 As Button
    Friend WithEvents ResetButton2 As Button
    Friend WithEvents EnableCheckBox As CheckBox
    Friend WithEvents BrowseButton As Button
    Friend WithEvents UploadButton As Button
    Friend WithEvents DetailScrollViewer As ScrollViewer
    ''' <summary>
    ''' A WrapPanel places its children in order along a line and starts a new line when space runs
    ''' out.
    ''' </summary>
    Friend WithEvents TagPanel As WrapPanel
    Friend WithEvents CategoryComboBox As ComboBox
    Friend WithEvents LanguageComboBox As ComboBox
    Friend WithEvents SubmitButton As Button
    Friend WithEvents CancelButton2 As Button
    Friend WithEvents NoteLabel As Label
    Friend WithEvents CountLabel As Label
    ''' <summary>
    ''' An Image shows nothing until its Source property is set.
    ''' </summary>
    Friend WithEvents ThumbnailImage2 As Image
    Friend WithEvents SidebarGrid2 As Grid
    Friend WithEvents ContentGrid2 As Grid
    Friend WithEvents EditButton As Button
    Friend WithEvents TitleTextBox2 As TextBox
    Friend WithEvents MoveButton As Button
    Friend WithEvents HistoryListView As ListView
    Friend WithEvents NameTextBox3 As TextBox
    Friend WithEvents SelectButton As Button
    Friend WithEvents RecentListView As ListView
    Friend WithEvents FooterPanelGrid As Grid
    Friend WithEvents DescriptionTextBox As TextBox
    Friend WithEvents ApplyButton As Button
    Friend WithEvents FilterComboBox As ComboBox
    Friend WithEvents HintLabel As Label
    Friend WithEvents BottomGrid As Grid
    Friend WithEvents MiddleGrid As Grid
    Friend WithEvents LeftGrid As Grid
    Friend WithEvents RightGrid As Grid
    ''' <summary>
    ''' Like every field above, this is a plain declaration, and no code in this file creates or
    ''' assigns its control.
    ''' </summary>
    Friend WithEvents InputTextBox As TextBox
    Friend WithEvents HelpButton2 As Button
    Friend WithEvents StatusLabel2 As Label

End Class
