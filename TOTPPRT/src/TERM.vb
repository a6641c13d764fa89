' Groups year, month and day as three Long fields in one value-type structure.
Option Explicit On
Imports System.Data.SqlClient

Public Structure TERM
	Dim tYear As Long
	Dim tMonth As Long
	Dim tDay As Long
End Structure
