<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each column field below is declared WithEvents, so a method in this partial class can
    ''' subscribe to the column's events with a Handles clause. Friend access lets any code in the
    ''' same assembly reach the column directly. A column holds no row values itself; those live in
    ''' the grid's cells.
    ''' </summary>
    Friend WithEvents recordCount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lowestCharge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents highestCharge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hotelInformationUrl As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents roomClass As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents roomName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents planId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents planContents As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pointRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents withDinnerFlag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dinnerSelectFlag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents withBreakfastFlag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents breakfastSelectFlag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents settleWay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents reserveUrl As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents reserveAffiliateUrl As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hotelAffiliateUrl As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lastCheckinTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents roomFixture As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hotelFixture As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents privilege As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents aboutPointAdd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents aboutMileageAdd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents aboutMealPlace As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents aboutBath As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents availableCreditCard As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents aboutCreditCardNote As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents aboutLeisure As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents note As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cancelPolicy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents linguisticLevel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents handicappedFixture As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents otherInformation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents roomImageUrl As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hotelMapImageUrl As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Until a column instance is assigned to this field it is Nothing, and any Handles clause tied
    ''' to it receives no events. Assigning a different column later rewires those handlers to the
    ''' new instance automatically.
    ''' </summary>
    Friend WithEvents getFlag As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' The rows fetched so far by the item, catalog and hotel searches.
    ''' </summary>
    Dim iNow As Integer
    ''' <summary>
    ''' Dim at class level makes this field Private to frmMain. As an Integer it starts at 0 before
    ''' any code assigns it, so a read before the first fetch gives zero rather than Nothing.
    ''' </summary>
    Dim iNow_C As Integer
    ''' <summary>
    ''' Like iNow_C, this field lives as long as the form instance, so its value persists across
    ''' event handler calls until code resets it. A second frmMain instance keeps its own separate
    ''' copy.
    ''' </summary>
    Dim iNow_T As Integer

End Class
