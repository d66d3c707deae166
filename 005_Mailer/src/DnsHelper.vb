''' <summary>
''' Module holding one shared, read-only DnsClient LookupClient for DNS lookups.
''' </summary>
Friend Module DnsHelper

    Private ReadOnly lookupClient As DnsClient.LookupClient

End Module
