' Declares the RapidInventory class, which has no members of its own.
Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.ServiceModel
Imports System.Security.Cryptography
Public Class RapidInventory


End Class
