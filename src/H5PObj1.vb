Imports System.IO
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports ClassPruefen
Imports ClassTxBoEvents
Imports ClassVarWaehl
Imports ClassObjNrReg

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class H5PObj1
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Starts at 0 until a routine sets it. Tab1 offers six bank rows, with suffixes 1 to 6.
    ''' </summary>
    Private ZObj1BevBank As Short 'Anzahl Bankverbindungen für temporären Bankverbindungen (Tab1) hier damit alle Sub's etc. drauf zugreifen können
    ''' <summary>
    ''' A Boolean field starts as False and keeps its value between calls for as long as the form
    ''' exists, so a value set during one copy pass is still there on the next.
    ''' </summary>
    Private H1Durchl As Boolean 'Für Tab1: Wenn man über Alle kopieren in alle leere Bankverb-Felder kopiert
    ''' <summary>
    ''' As a class field the item outlives any one routine and is Nothing until first assigned. Once
    ''' added to ListViewObjNr, the list holds this same object, so later changes made through this
    ''' field show in the list. Adding one instance to a list a second time throws
    ''' ArgumentException.
    ''' </summary>
    Private LVItemObjNr As ListViewItem 'für ListView --> KEIN DIM --> deshalb hier --> dann im Unterprogramm werden Items verwendet
    ''' <summary>
    ''' DateiInfo-Struktur
    ''' </summary>
    Private HFileInfo As FileInfo 'Dateiinfo der aktuellen Datei

    ''' <summary>
    ''' ListView column indexes are zero-based, so the default 0 refers to the first column until
    ''' code sets another value.
    ''' </summary>
    Private HMarkierteSpalte As Integer 'Nummer der markierten Spalte für Sortierdurchgang

    ''' <summary>
    ''' Nothing until assigned, not an empty string. The &amp; operator treats Nothing as empty, but
    ''' members such as Length fail on it.
    ''' </summary>
    Private HObjErfAend As String 'Wer, wann und was wurde erfasst und geändert
    ''' <summary>
    ''' These three values are Short, so they cap at 32767. Assigning a larger Integer such as a
    ''' control height throws OverflowException under the default checked integer conversion. All
    ''' three are 0 until assigned.
    ''' </summary>
    Private HListViewObjNrHoeheVoll As Short 'Höhe des ListView
    Private HListViewObjNrHoeheKlein As Short 'Höhe des ListView
    Private HListViewObjNrMaxAnz As Short 'Zeilen im ListView

End Class
