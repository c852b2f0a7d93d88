using TalneDex.FirewallMGR;
using Xunit;

public class FirewallTests
{
    // Where the firewall's COM manager can't be created, as under Mono, OpenPort returns quietly.
    [Fact]
    public void OpenPortReturnsWhenTheFirewallCannotBeReached()
    {
        Assert.Null(Record.Exception(() => new Firewall().OpenPort(53504, "TalneDex")));
    }
}
