' Stand-in for hardwareid.exe, the outside tool that reads this machine's hardware. Run with -q, it
' writes into its own folder a hardwareid.txt whose first line is a 24-character ID computed from
' this machine: its name, processor count and network adapters' physical addresses.

Module HardwareId
    Sub Main()
        Dim addresses = NetworkInterface.GetAllNetworkInterfaces().Select(Function(n) n.GetPhysicalAddress().ToString()).OrderBy(Function(a) a)
        Dim machine = Environment.MachineName & "|" & Environment.ProcessorCount & "|" & String.Join(",", addresses)
        Dim hash = SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes(machine))
        Dim id = BitConverter.ToString(hash).Replace("-", "").Substring(0, 24)
        File.WriteAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "hardwareid.txt"), id & Environment.NewLine)
    End Sub
End Module
