Imports System.ComponentModel
Imports System.Threading
Imports CodeKicker.BBCode
Imports CoreRCON
Imports CoreRCON.Packets
Imports QueryMaster
Imports SharpCompress
Imports SharpCompress.Common
Imports SharpCompress.Writers
Imports Newtonsoft.Json
Imports Telerik.WinControls.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmMain
    Inherits Telerik.WinControls.UI.RadForm

    'Required by the Windows Form Designer


End Class
