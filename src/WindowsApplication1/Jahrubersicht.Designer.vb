Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JahrUbersicht
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents jahrubersichtStartdatum As System.Windows.Forms.DateTimePicker
    Friend WithEvents jahrubersichtEnddatum As System.Windows.Forms.DateTimePicker
    Friend WithEvents jahrubersichtProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents jahrubersichtData100 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData101 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData102 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData200 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData300 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData400 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData128 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData127 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData126 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData125 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData124 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData123 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData122 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData121 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData120 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData119 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData118 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData117 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData116 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData115 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData114 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData113 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData112 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData111 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData110 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData109 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData108 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData107 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData106 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData105 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData104 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData103 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData130 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData129 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData131 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData231 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData229 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData230 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData203 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData204 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData205 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData206 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData207 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData208 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData209 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData210 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData211 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData212 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData213 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData214 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData215 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData216 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData217 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData218 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData219 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData220 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData221 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData222 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData223 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData224 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData225 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData226 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData227 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData228 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData202 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData201 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData331 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData329 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData330 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData303 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData304 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData305 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData306 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData307 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData308 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData309 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData310 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData311 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData312 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData313 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData314 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData315 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData316 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData317 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData318 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData319 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData320 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData321 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData322 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData323 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData324 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData325 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData326 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData327 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData328 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData302 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData301 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData431 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData429 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData430 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData403 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData404 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData405 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData406 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData407 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData408 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData409 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData410 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData411 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData412 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData413 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData414 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData415 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData416 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData417 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData418 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData419 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData420 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData421 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData422 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData423 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData424 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData425 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData426 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData427 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData428 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData402 As System.Windows.Forms.TextBox
    Friend WithEvents jahrubersichtData401 As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
End Namespace
