' A dialog that asks which groups of settings to import, with one check box per group. The
' constructor builds the controls, then sets their captions from the form's resources for the
' given culture. The caller then reads the ticked boxes through GetUserChoises.
Option Explicit On
Option Strict On

Imports System.Globalization
Imports System.Resources

Public Class frmImportSettings

#Region " Declarations "

  ''' <summary>
  ''' Each field maps to one check box; a new Choises starts with every field False.
  ''' </summary>
  Public Structure Choises
    Dim Preferences As Boolean
    Dim Favourites As Boolean
    Dim OpenWith As Boolean
    Dim WinPosition As Boolean
    Dim AutoMem As Boolean
  End Structure

#End Region

#Region " Constructor "

  Public Sub New(ByVal culture As CultureInfo)
    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Must follow InitializeComponent, because it sets Text on the controls that call creates.
    TranslateUI(culture)
  End Sub

  Private Overloads Sub TranslateUI(ByVal aCulture As CultureInfo)
    '----------------------------
    '--- get current instance ---
    '----------------------------
    Dim myResources As New ResourceManager(Me.GetType)
    ' With tryParents True, a culture lacking its own resources falls back to its parent cultures.
    Dim myResourceSet As ResourceSet = myResources.GetResourceSet(aCulture, True, True)

    '-------------------------
    '--- translate UI text ---
    '-------------------------
    Me.Text = myResourceSet.GetString("$this.Text")
    gb.Text = myResourceSet.GetString("gb.Text")
    chbAutoMem.Text = myResourceSet.GetString("chbAutoMem.Text")
    chbFavs.Text = myResourceSet.GetString("chbFavs.Text")
    chbOW.Text = myResourceSet.GetString("chbOW.Text")
    chbPrefs.Text = myResourceSet.GetString("chbPrefs.Text")
    chbWinPos.Text = myResourceSet.GetString("chbWinPos.Text")
    btnImport.Text = myResourceSet.GetString("btnImport.Text")
    btnCancel.Text = myResourceSet.GetString("btnCancel.Text")
  End Sub

  ''' <summary>
  ''' Unchecked boxes leave their fields at the default False.
  ''' </summary>
  Public Function GetUserChoises() As Choises
    Dim aResult As New Choises
    If chbPrefs.Checked Then
      aResult.Preferences = True
    End If
    If chbFavs.Checked Then
      aResult.Favourites = True
    End If
    If chbOW.Checked Then
      aResult.OpenWith = True
    End If
    If chbWinPos.Checked Then
      aResult.WinPosition = True
    End If
    If chbAutoMem.Checked Then
      aResult.AutoMem = True
    End If
    Return aResult
  End Function

#End Region

End Class
