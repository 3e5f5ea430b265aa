' Holds a public eBay SDK ApiContext field and has no other members.
Option Strict Off
Option Explicit On

Imports eBay.Service.Call
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap

Public Class cTokens
    Public Context As ApiContext
  









End Class
