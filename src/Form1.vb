Imports System
Imports System.Net.Sockets
Imports System.Threading
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets handler methods bind through a Handles clause. Assigning another control to
    ''' one of these fields moves those handlers to the new control, and setting it to Nothing
    ''' detaches them.
    ''' </summary>
    Friend WithEvents p_quickfind As System.Windows.Forms.Panel
    ''' <summary>
    ''' Friend lets any code in the same assembly read or replace these controls, not only this
    ''' form, so a control swapped in from elsewhere carries this form's Handles-bound handlers with
    ''' it.
    ''' </summary>
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents clear_filter_selections As System.Windows.Forms.Button
    ''' <summary>
    ''' Assigning a new Image to a PictureBox does not dispose the one it replaces, so images that
    ''' are created and swapped repeatedly stay in memory until they are disposed or collected.
    ''' </summary>
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents p_ra As System.Windows.Forms.PictureBox
    Friend WithEvents p_pb As System.Windows.Forms.PictureBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents p_bc As System.Windows.Forms.PictureBox
    Friend WithEvents p_br As System.Windows.Forms.PictureBox
    Friend WithEvents p_gu As System.Windows.Forms.PictureBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents p_ne As System.Windows.Forms.PictureBox
    Friend WithEvents p_pw As System.Windows.Forms.PictureBox
    Friend WithEvents p_pu As System.Windows.Forms.PictureBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents apply_filters As System.Windows.Forms.Button
    Friend WithEvents reset_filters As System.Windows.Forms.Button
    Friend WithEvents n_freespots As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A TextBox's Text is never Nothing; when the box is empty it returns an empty string, so
    ''' Length and Trim are always callable on it.
    ''' </summary>
    Friend WithEvents server_filter As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Converting a text box value with CInt throws InvalidCastException when the text is empty or
    ''' not numeric. For example, CInt("") fails, while Integer.TryParse("", n) returns False and
    ''' sets n to 0.
    ''' </summary>
    Friend WithEvents qf_bf2_ranked As System.Windows.Forms.TextBox
    ''' <summary>
    ''' SelectedIndex is -1 and SelectedItem is Nothing while no entry is chosen, so calling
    ''' ToString on SelectedItem at that point throws.
    ''' </summary>
    Friend WithEvents f_maps As System.Windows.Forms.ComboBox
    Friend WithEvents p_fs As System.Windows.Forms.PictureBox
    Friend WithEvents qf_bf2_pure As System.Windows.Forms.TextBox
    Friend WithEvents qf_bf2_globalunlocks As System.Windows.Forms.TextBox
    Friend WithEvents qf_bf2_anticheat As System.Windows.Forms.TextBox
    Friend WithEvents n_maxplayers As System.Windows.Forms.Label
    Friend WithEvents qf_bf2_voip As System.Windows.Forms.TextBox
    Friend WithEvents qf_bf2_autorec As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents n_players As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents fs_p As System.Windows.Forms.TextBox
    Friend WithEvents p_mp As System.Windows.Forms.PictureBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents p_pl As System.Windows.Forms.PictureBox
    Friend WithEvents qf_bf2_password As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents o_players As System.Windows.Forms.TextBox
    Friend WithEvents o_maxplayers As System.Windows.Forms.TextBox
    Friend WithEvents o_freespots As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Setting Value outside the range from Minimum to Maximum throws ArgumentException, so any
    ''' value taken from elsewhere, such as a stored setting, has to be checked against that range
    ''' before it is applied.
    ''' </summary>
    Friend WithEvents t_freespots As System.Windows.Forms.TrackBar
    ''' <summary>
    ''' ValueChanged fires whenever Value changes, including when code sets it, while Scroll fires
    ''' only when the user moves the thumb. A handler that writes back into the paired text box
    ''' therefore runs for programmatic changes too.
    ''' </summary>
    Friend WithEvents t_maxplayers As System.Windows.Forms.TrackBar
    Friend WithEvents fs_t As System.Windows.Forms.TextBox
    Friend WithEvents t_players As System.Windows.Forms.TrackBar
    ''' <summary>
    ''' Setting Enabled to False on a GroupBox disables every control inside it, and those children
    ''' report Enabled as False until the box is enabled again, whatever their own setting was.
    ''' </summary>
    Friend WithEvents filters_group As System.Windows.Forms.GroupBox
    Friend WithEvents scan_populated As System.Windows.Forms.Button
    Friend WithEvents scan_busy As System.Windows.Forms.Button
    Friend WithEvents retrieve_masters_group As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A hidden Panel keeps its child controls and their values, so switching between panels by
    ''' Visible does not reset what was typed into them. A child inside a hidden panel reports
    ''' Visible as False even when its own flag is True.
    ''' </summary>
    Friend WithEvents p_fb As System.Windows.Forms.Panel
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents buddy_name As System.Windows.Forms.TextBox
    Friend WithEvents remove_b As System.Windows.Forms.Button
    Friend WithEvents add_b As System.Windows.Forms.Button
    ''' <summary>
    ''' SelectedItems is empty when nothing is selected, so reading SelectedItems(0) without first
    ''' checking Count throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents buds_listview As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents p_st As System.Windows.Forms.PictureBox
    Friend WithEvents undo_filters As System.Windows.Forms.Button
    ''' <summary>
    ''' A single ToolTip holds separate text for each control, set through SetToolTip. Setting a
    ''' control's text to an empty string removes its tip.
    ''' </summary>
    Friend WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents scan_favs As System.Windows.Forms.Button
    Friend WithEvents ab As System.Windows.Forms.ColumnHeader
    Friend WithEvents ff As System.Windows.Forms.ColumnHeader
    Friend WithEvents iip As System.Windows.Forms.ColumnHeader
    Friend WithEvents version_v As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents p_ab As System.Windows.Forms.PictureBox
    Friend WithEvents p_ff As System.Windows.Forms.PictureBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents maps_selection As System.Windows.Forms.GroupBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents qf_autobalance As System.Windows.Forms.TextBox
    Friend WithEvents qf_friendlyfire As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents fas_string As System.Windows.Forms.TextBox
    Friend WithEvents faf_string As System.Windows.Forms.TextBox
    Friend WithEvents find_a_server As System.Windows.Forms.Button
    Friend WithEvents find_a_friend As System.Windows.Forms.Button
    Friend WithEvents server_info As System.Windows.Forms.Button
    Friend WithEvents qf_favs As System.Windows.Forms.TextBox
    Friend WithEvents mo_b As System.Windows.Forms.PictureBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents p_favs As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Panels that share the same area are shown one at a time by toggling Visible or by changing
    ''' the z-order. A panel left visible underneath still receives no clicks where another covers
    ''' it.
    ''' </summary>
    Friend WithEvents p_options As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents mo_o As System.Windows.Forms.PictureBox
    Friend WithEvents save_options As System.Windows.Forms.Button
    Friend WithEvents custom_launch_paramaters As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Images in an ImageList are chosen by index, so removing or reordering images changes which
    ''' picture each existing index shows.
    ''' </summary>
    Friend WithEvents map_previews As System.Windows.Forms.ImageList
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents filters_save As System.Windows.Forms.Button
    Friend WithEvents m_t As System.Windows.Forms.TextBox
    Friend WithEvents filters_load As System.Windows.Forms.Button
    ''' <summary>
    ''' Items in a ComboBox are matched by position, so SelectedIndex values stay meaningful only
    ''' while the list's order does not change.
    ''' </summary>
    Friend WithEvents filters_set As System.Windows.Forms.ComboBox
    Friend WithEvents quit_application As System.Windows.Forms.Button
    Friend WithEvents visit_homepage As System.Windows.Forms.Button
    ''' <summary>
    ''' A ListView matches SubItems to columns by position, not by header. Inserting or moving a
    ''' ColumnHeader shifts every later value into a different column, so the order items are filled
    ''' in must change with it.
    ''' </summary>
    Friend WithEvents ip_v As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Setting a ColumnHeader's Width to -1 sizes it to the longest item in that column, and -2
    ''' sizes it to fit the header text.
    ''' </summary>
    Friend WithEvents servername_v As System.Windows.Forms.ColumnHeader
    Friend WithEvents ping_v As System.Windows.Forms.ColumnHeader
    Friend WithEvents map_v As System.Windows.Forms.ColumnHeader
    Friend WithEvents players_v As System.Windows.Forms.ColumnHeader
    Friend WithEvents mapsize_v As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' The item's own Text is SubItems(0), so the first column is always filled from Text. Setting
    ''' Sorting orders rows by that first column only; ordering by any other column needs a
    ''' ListViewItemSorter.
    ''' </summary>
    Friend WithEvents listview1 As System.Windows.Forms.ListView
    Friend WithEvents Scan As System.Windows.Forms.Button
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Launch As System.Windows.Forms.Button
    Friend WithEvents scanning_status As System.Windows.Forms.Label
    Friend WithEvents refresh_list As System.Windows.Forms.Button
    Friend WithEvents refresh_selected As System.Windows.Forms.Button
    ''' <summary>
    ''' These headers sit after the first six in declaration order, but the display order depends on
    ''' their position in the Columns collection, not on where they are declared here.
    ''' </summary>
    Friend WithEvents ping_s As System.Windows.Forms.ColumnHeader
    Friend WithEvents qp As System.Windows.Forms.ColumnHeader
    Friend WithEvents sp As System.Windows.Forms.ColumnHeader
    Friend WithEvents busy_redial As System.Windows.Forms.Button
    Friend WithEvents stop_button As System.Windows.Forms.Button
    ''' <summary>
    ''' A ContextMenu raises Popup just before it is shown, which is the point where items can be
    ''' enabled, disabled or relabelled for the row under the cursor.
    ''' </summary>
    Friend WithEvents server_options As System.Windows.Forms.ContextMenu
    ''' <summary>
    ''' A disabled MenuItem raises no Click. Its Index is its position in the parent's MenuItems, so
    ''' inserting an item shifts the Index of every item after it.
    ''' </summary>
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The Visible rule for panels above applies here as well: a child control keeps its values
    ''' while the panel is hidden.
    ''' </summary>
    Friend WithEvents p_browser As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Every image in an ImageList is stored at the list's ImageSize, so a larger picture is scaled
    ''' down to that size rather than kept at full size.
    ''' </summary>
    Friend WithEvents shared_images As System.Windows.Forms.ImageList
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ListView draws row icons from its SmallImageList in Details and SmallIcon views, and an
    ''' item's ImageIndex beyond the list's Count shows no icon.
    ''' </summary>
    Friend WithEvents small_imagelist As System.Windows.Forms.ImageList
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents do_c As System.Windows.Forms.Label
    Friend WithEvents do_o As System.Windows.Forms.PictureBox
    Friend WithEvents do_d As System.Windows.Forms.PictureBox
    Friend WithEvents do_l As System.Windows.Forms.PictureBox
    Friend WithEvents dv_c As System.Windows.Forms.Label
    Friend WithEvents dv_o As System.Windows.Forms.PictureBox
    Friend WithEvents dv_d As System.Windows.Forms.PictureBox
    Friend WithEvents dv_l As System.Windows.Forms.PictureBox
    Friend WithEvents kd_c As System.Windows.Forms.Label
    Friend WithEvents goa_c As System.Windows.Forms.Label
    Friend WithEvents fp_c As System.Windows.Forms.Label
    Friend WithEvents lt As System.Windows.Forms.TextBox
    Friend WithEvents dp_c As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents dp_o As System.Windows.Forms.PictureBox
    Friend WithEvents dp_d As System.Windows.Forms.PictureBox
    Friend WithEvents dp_l As System.Windows.Forms.PictureBox
    Friend WithEvents fp_o As System.Windows.Forms.PictureBox
    Friend WithEvents fp_d As System.Windows.Forms.PictureBox
    Friend WithEvents fp_l As System.Windows.Forms.PictureBox
    Friend WithEvents goa_o As System.Windows.Forms.PictureBox
    Friend WithEvents goa_d As System.Windows.Forms.PictureBox
    Friend WithEvents goa_l As System.Windows.Forms.PictureBox
    Friend WithEvents mt As System.Windows.Forms.TextBox
    Friend WithEvents kd_o As System.Windows.Forms.PictureBox
    Friend WithEvents kd_d As System.Windows.Forms.PictureBox
    Friend WithEvents kd_l As System.Windows.Forms.PictureBox
    Friend WithEvents mc_o As System.Windows.Forms.PictureBox
    Friend WithEvents mc_d As System.Windows.Forms.PictureBox
    Friend WithEvents mc_l As System.Windows.Forms.PictureBox
    Friend WithEvents ocs_o As System.Windows.Forms.PictureBox
    Friend WithEvents ocs_d As System.Windows.Forms.PictureBox
    Friend WithEvents ocs_l As System.Windows.Forms.PictureBox
    Friend WithEvents sp_o As System.Windows.Forms.PictureBox
    Friend WithEvents sp_d As System.Windows.Forms.PictureBox
    Friend WithEvents sp_l As System.Windows.Forms.PictureBox
    Friend WithEvents st As System.Windows.Forms.TextBox
    Friend WithEvents ss_o As System.Windows.Forms.PictureBox
    Friend WithEvents ss_d As System.Windows.Forms.PictureBox
    Friend WithEvents ss_l As System.Windows.Forms.PictureBox
    Friend WithEvents sak_o As System.Windows.Forms.PictureBox
    Friend WithEvents sak_d As System.Windows.Forms.PictureBox
    Friend WithEvents sak_l As System.Windows.Forms.PictureBox
    Friend WithEvents zw_o As System.Windows.Forms.PictureBox
    Friend WithEvents zw_d As System.Windows.Forms.PictureBox
    Friend WithEvents zw_l As System.Windows.Forms.PictureBox
    Friend WithEvents zw_c As System.Windows.Forms.Label
    Friend WithEvents sak_c As System.Windows.Forms.Label
    Friend WithEvents ss_c As System.Windows.Forms.Label
    Friend WithEvents m_p As System.Windows.Forms.PictureBox
    Friend WithEvents sp_c As System.Windows.Forms.Label
    Friend WithEvents ocs_c As System.Windows.Forms.Label
    Friend WithEvents mc_c As System.Windows.Forms.Label
    Friend WithEvents version As System.Windows.Forms.Label
    Friend WithEvents Description As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A GroupBox's Text is its caption; an ampersand in it marks a mnemonic unless it is doubled.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents detailed_search_start As System.Windows.Forms.Button
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents qf_openspots As System.Windows.Forms.TextBox
    Friend WithEvents qf_minplayers As System.Windows.Forms.TextBox
    Friend WithEvents s_p As System.Windows.Forms.PictureBox
    Friend WithEvents qf_mapsize_l As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents qf_mapsize_s As System.Windows.Forms.TextBox
    Friend WithEvents read_manual As System.Windows.Forms.Button
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents qf_mapsize_m As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents qf_maps As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The same Minimum to Maximum rule for Value applies to these trackbars as well.
    ''' </summary>
    Friend WithEvents ql_t_minplayers As System.Windows.Forms.TrackBar
    Friend WithEvents ql_t_openspots As System.Windows.Forms.TrackBar
    Friend WithEvents ra As System.Windows.Forms.ColumnHeader
    Friend WithEvents l_p As System.Windows.Forms.PictureBox
    Friend WithEvents br As System.Windows.Forms.ColumnHeader
    Friend WithEvents pb As System.Windows.Forms.ColumnHeader
    Friend WithEvents bc As System.Windows.Forms.ColumnHeader
    Friend WithEvents gu As System.Windows.Forms.ColumnHeader
    Friend WithEvents pw As System.Windows.Forms.ColumnHeader
    Friend WithEvents pu As System.Windows.Forms.ColumnHeader
    Friend WithEvents qf_empty As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label

    ''' <summary>
    ''' A Thread object runs only once; after it ends, calling Start on it again throws, so each new
    ''' scan, redial or filter pass needs a fresh Thread assigned to its field. Controls on this
    ''' form may be touched only from the thread that created them, so work running on these threads
    ''' has to reach them through Invoke.
    ''' </summary>
    Public ThreadQuery As Thread
    Public ThreadManager As Thread
    Public BusyRedial As Thread
    Public Scanner As Thread
    ''' <summary>
    ''' Each of these is Nothing until a Thread is assigned, so reading IsAlive or calling Join on
    ''' one that was never created throws NullReferenceException.
    ''' </summary>
    Public PlayerScanner As Thread
    Public PlayerScannerThread As Thread
    Public DetailedScan As Thread
    Public DetailedScanThread As Thread
    Public ResetFiltersThread As Thread
    Public UndoLastFilterThread As Thread

    ''' <summary>
    ''' Integer fields start at 0 and Boolean fields at False when the form is created. Any other
    ''' starting value, such as a nonzero timeout or interval, has to be assigned before first use.
    ''' </summary>
    Public server_number As Integer
    ''' <summary>
    ''' Elements of an Object() can hold any type and come back as Object, so they need CType or
    ''' DirectCast before typed use. The array stays Nothing until it is created or resized with
    ''' ReDim.
    ''' </summary>
    Public servers_array As Object()
    ''' <summary>
    ''' ReDim filtered_servers(4) makes five slots, numbered 0 to 4, because the bound is the last
    ''' index, not the count. ReDim without Preserve discards the old contents. UBound of a
    ''' zero-length array is -1, while UBound of Nothing throws.
    ''' </summary>
    Public filtered_servers() As String
    ''' <summary>
    ''' String fields start as Nothing, not as an empty string. In Visual Basic, comparing with ""
    ''' using = treats the two alike, but calling a member such as Length or Split on Nothing
    ''' throws.
    ''' </summary>
    Public maps_l As String
    ''' <summary>
    ''' Concatenating with &amp; treats Nothing as an empty string, so maps_o &amp;= x works even
    ''' before any first assignment. Calling Length on it at that point still throws.
    ''' </summary>
    Public maps_o As String

    ''' <summary>
    ''' Splitting an empty string returns one empty element, not zero. A trailing delimiter also
    ''' adds an empty last element, so a value of "a,b," split on commas yields three parts, the
    ''' last one empty.
    ''' </summary>
    Public favs_array_string As String

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
