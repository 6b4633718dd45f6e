' Declares a public class with no members, so its instances hold no state and offer no behavior.
Option Explicit On

Imports System.Windows.Forms
Imports C1.Win.C1FlexGrid


Public Class clsSingleGridSetting
End Class
