Imports System.Windows.Forms
Imports Xunit

Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As New Form1()

    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    <Fact>
    Public Sub StartFillsTheListsAndThePositionBar()
        Assert.Equal("1x", Find(Of ComboBox)("cboPlayRate").Text)
        Assert.Equal("Arial Black", Find(Of ComboBox)("cboFontName").Text)
        Assert.Equal("12", Find(Of ComboBox)("cboFontSize").Text)
        Dim bar = Find(Of TrackBar)("TrackBar1")
        Assert.Equal(1000, bar.Maximum)
        Assert.Equal(100, bar.LargeChange)
        Assert.Equal(10, bar.SmallChange)
    End Sub
End Class
