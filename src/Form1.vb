Imports System.IO
Imports System.Xml


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Dim irauth As String 'THE IRAuth TOKEN
    Dim loginmode As String 'WHETHER WE ARE LOGIN IN AS AN IMPORT OR EXPORT LICENSE (MODE 1 EXPORT MODE 2 IMPORT)

    Dim ircurrenturl As String 'CURRENT URL FOR LOGIN STATUS
    Dim currentpass As String 'CURRENT PASSWORD FOR LOGIN STATUS

    'Declare User Domain\Name
    Dim dname As String 'CURRENT USER

    'CURRENT FILE AND FOLDER RETRIEVAL INFORMATION
    Dim currentpath As String 'CURRENT RETRIEVAL FOLDER
    ''' <summary>
    ''' Integer and Boolean fields start at 0 and False, and String and object fields at Nothing,
    ''' until code assigns them. So currentpage reads 0 before any retrieval sets it.
    ''' </summary>
    Dim currentpage As Integer 'CURRENT PAGE 

    ''' <summary>
    ''' This is not a WithEvents control, so no Handles clause can bind to it. It stays Nothing
    ''' until an instance is created in code.
    ''' </summary>
    Dim fanddre As TreeView 'FILE AND FOLDER TREEVIEW FOR RETRIEVAL INFORMATION
    Dim itemcount As Integer 'TOTAL ITEM (FILES+FOLDERS) COUNT

    'ADMIN CLOUD VARIABLES
    Dim cpli As TreeView 'CUSTOM PROPERTY LIST

    'CLOUD PROVIDER REMOTE ADDRESS
    Dim foldercp As String
    Dim pitem As ToolStripMenuItem 'CP ADD ADDRES-Menu item clicked

    'SEARCH PANEL VARIABLES
    'SEARCH CRITERIA
    Dim searchfor As String 'SEARCH FOR FOLDERS OR FILES
    Dim searchloc As String 'WHAT LOCATION TO SEARCH IN
    Dim searchname As String 'SEARCH FOR THE NAME
    Dim searchdate As String 'DATE CRITERIA TO SEARCH FOR
    Dim sdate1 As String 'SPECIFIC DATE 1
    Dim sdate2 As String 'SPECIFIC DATE 2
    Dim searchcp As String 'CUSTOM PROPERTY CRITERIA TO SEARCH FOR
    Dim spsetname As String 'PROPERTY SET NAME

    Dim srestree As TreeView 'SEARCH RESULTS TREE
    ''' <summary>
    ''' Stored as text while the page counters are Integer, so it must be converted before any
    ''' arithmetic or comparison with a page number.
    ''' </summary>
    Dim reslastpage As String 'LAST PAGE OF SEARCH RESULTS

    ''' <summary>
    ''' Assigning a sorter to ListView.ListViewItemSorter sorts the list at once, and each later
    ''' Sort call reuses the same sorter.
    ''' </summary>
    Dim lvwColumnSorter As ListViewColumnSorter 'SORT COLUMN MODULE 

    'EXPORT VARIABLES
    Dim exwhat As TreeView 'SELECTED FILE AND DOCUMENTS FOR EXPORT
    Dim exfolderordocs As String 'WHAT WAS SELECTED FOLDER OR DOCUMENTS FOLDER (EXPORT ALL RESULTS)
    Dim exfolders1 As Boolean 'FOLDER INFO FOR EXPORT
    Dim createlocalpath As Boolean 'CREATE LOCAL PATH OPTION
    Dim exfolderscp As Boolean 'EXPORT CUSTOM PROPERTY INFO FOR FOLDERS
    Dim exfoldersdel As Boolean 'DELETE FOLDERS AFTER EXPORT

    'FILE EXPORT OPTIONS
    Dim exfiles As Boolean 'FILE INFO FOR EXPORT
    Dim exfilescp As Boolean 'CUSTOM PROPERTY INFO FOR FILES
    Dim exfilescc As Boolean 'COMMENTS FOR FILES
    Dim exfilesdel As Boolean 'DELETE FILES AFTER EXPORT
    Dim exfilesversion As Boolean 'EXPORT FILE VERSIONS IN EXPORT
    Dim exsaveloc As String 'SAVE FILE LOCATION

    Dim plfoldercount As Integer 'PROCESS LOG FOLDER ITEM COUNT

    'PROCESS LOG INFO
    Dim curmessage As String 'CURRENT ERROR MESSAGE

    Dim exlastpage As String 'LAST PAGE IN EXPORTS


    Dim psetlist As ListBox 'LIST OF PROPERTY SETS
    'CURRENT ITEM TO BE EXPORTED
    Dim curitemexport As String 'CURRENT ITEM NAME 
    Dim exportmanifest As XmlDocument 'EXPORT XML FILE
    ''' <summary>
    ''' ListBox.Items holds Object, so each entry needs a cast back to String when read under Option
    ''' Strict On.
    ''' </summary>
    Dim foldershandled As ListBox 'COMPLETE LIST OF FOLDER USED IN SEARCHING FOR X NODE*

    ''VARIOUS OPTION INITAITORS FOR STUPID GUI
    Dim exporttimestamp As String 'DATE AND TIME OF THE EXPORT, IN ITS FOLDER NAMES

    'OVERALL ERROR CHECK VARIALE
    Dim erroroverallcheck As Boolean 'OVERALL ERROR CHECK

    'COUNT OF FILES
    Dim filecounttotal As Integer 'NUMBER OF FILES IN EXPORTED ITEM

    'LOGFILE MODE VALUE
    Dim logfilemode As Boolean 'LOGFILE MODE EXPORT/IMPORT

    'CURRENT EXPORT PREFERENCE SET
    Dim folderlistexport As List(Of String)
    Dim currentsavefolder As String 'CURRENT SAVE FOLDER


    'IMPORT VARIABLES
    Dim iidname As String 'CURRENT USER

    'CURRENT FILE AND FOLDER RETRIEVAL INFORMATION
    Dim iicurrentpath As String 'CURRENT RETRIEVAL FOLDER
    Dim iicurrentpage As Integer 'CURRENT PAGE 

    ''' <summary>
    ''' Kept apart from fanddre, currentpath and currentpage so that browsing the import target
    ''' leaves the export browser's state untouched.
    ''' </summary>
    Dim iifanddre As TreeView 'FILE AND FOLDER TREEVIEW FOR RETRIEVAL INFORMATION
    Dim iiitemcount As Integer 'TOTAL ITEM (FILES+FOLDERS) COUNT

    Dim imxmlfile As String 'IMPORT XML FILE

    'IMPORT SELECTION PARAMETERS
    Dim imfolders As Boolean 'IMPORT FOLDERS
    Dim imfolderscp As Boolean 'IMPORT FOLDERS CUSTOM PROPERTY INFO
    Dim imfoldersdesc As Boolean 'IMPORT FOLDERS DESCRIPTION
    Dim imfiles As Boolean 'IMPORT FILES
    Dim imfilescp As Boolean 'IMPORT FILES CUSTOM PROPERTY INFO
    Dim imfilescc As Boolean 'IMPORT FILES COMMENTS
    Dim imfilesdesc As Boolean 'IMPORT FILES DESCRIPTION
    Dim imcreatecp As Boolean 'IF CUSTOM PROPERTY SET DOESN'T EXIST CREATE IT
    Dim imwhereto As String 'WHERE TO IMPORT TO THE LOCAL OR SOURCE LOCATION
    Dim imversions As Boolean 'IMPORT VERSION OR LATEST VERSION
    Dim imversfolder As String 'VERSION FOLDER

    ' HOLD NUMBER OF FILES
    Dim imuploadcount As Integer 'NUMBER OF FILES UPLOADED
    Dim imcurrentitemimport As String 'CURRENT ITEM IMPORTING
    Dim uploadstatus As String 'RESULT OF THE CURRENT UPLOAD OR IMPORT STEP
    Dim immessaged As String 'ERROR MESSAGING VARIABLE FOR IMPORT FILE

    ''' <summary>
    ''' The class is marked DesignerGenerated, so the Windows Forms designer rewrites the control
    ''' declarations below. Hand edits here can be lost on the next designer save.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents iioriginalpath As System.Windows.Forms.RadioButton
    Friend WithEvents iicreatecustom As System.Windows.Forms.CheckBox
    Friend WithEvents iiimportwork As System.ComponentModel.BackgroundWorker
    Friend WithEvents iiimportprogress As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents iiplogerror As System.Windows.Forms.ListBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents iiplogdes As System.Windows.Forms.ListBox
    Friend WithEvents ToolStrip11 As System.Windows.Forms.ToolStrip
    Friend WithEvents iiprogif As System.Windows.Forms.ToolStripLabel
    Friend WithEvents iiproclose As System.Windows.Forms.ToolStripButton
    Friend WithEvents iiprocomplete As System.Windows.Forms.ToolStripLabel
    Friend WithEvents refreshbut As System.Windows.Forms.ToolStripButton
    Friend WithEvents exrefreshbut As System.Windows.Forms.ToolStripButton
    Friend WithEvents plogdes As System.Windows.Forms.ListBox
    Friend WithEvents eoversions As System.Windows.Forms.CheckBox
    Friend WithEvents tfbrowsef As System.Windows.Forms.Button
    Friend WithEvents iiversions As System.Windows.Forms.CheckBox
    Friend WithEvents tfoptionspanel As System.Windows.Forms.Panel
    Friend WithEvents tfcheck As System.Windows.Forms.CheckBox
    Friend WithEvents tffilepath As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tfexportbut As System.Windows.Forms.ToolStripButton
    Friend WithEvents tfopenfile1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents renamefolders As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents exportusers As System.Windows.Forms.ToolStripButton
    Friend WithEvents importuser1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button1 As System.Windows.Forms.Button

End Class
