// The host's part: subscribes a point-of-sale caller's handlers to both event interops, then lets
// the stand-in component in stubs/ fire the events and prints what came back to the component.
using System;
using EasyTEF;
using EasyTEFSiTef;
using Stubs;

// Each interop gets its own ConnectionPointStub keyed with its own interface IID, since a stub
// answers FindConnectionPoint for one IID only.
ConnectionPointStub discado = new ConnectionPointStub(typeof(IEasyTEFDiscadoEvents).GUID);
IEasyTEFDiscadoEvents_Event discadoEvents = discado.CreateEventProvider<IEasyTEFDiscadoEvents_Event>();
// Kept in a variable so the same delegate can be passed to remove_ later; a new lambda would not
// match.
IEasyTEFDiscadoEvents_OnImpressoraTemPapelEventHandler paperCheck = (ref bool hasPaper) => hasPaper = true;
discadoEvents.add_OnImpressoraTemPapel(paperCheck);
discadoEvents.add_OnEfetuarFormaPagamento((ref bool used, object forms, ref string buffer) =>
{
    used = true;
    buffer = "Dinheiro;25,90";
});

bool hasPaper = false, used = false;
string buffer = "";
// Prints hasPaper=True, as written by paperCheck.
discado.Fire<IEasyTEFDiscadoEvents>(sink => sink.OnImpressoraTemPapel(ref hasPaper));
Console.WriteLine($"Discado OnImpressoraTemPapel: hasPaper={hasPaper}");
// Prints used=True along with the buffer text the handler assigned.
discado.Fire<IEasyTEFDiscadoEvents>(sink => sink.OnEfetuarFormaPagamento(ref used, new[] { "Dinheiro" }, ref buffer));
Console.WriteLine($"Discado OnEfetuarFormaPagamento: used={used} buffer={buffer}");
discadoEvents.remove_OnImpressoraTemPapel(paperCheck);
// Reset first, so the next print shows only what this fire writes.
hasPaper = false;
discado.Fire<IEasyTEFDiscadoEvents>(sink => sink.OnImpressoraTemPapel(ref hasPaper));
Console.WriteLine($"Discado OnImpressoraTemPapel after remove: hasPaper={hasPaper}");
((IDisposable)discadoEvents).Dispose();

ConnectionPointStub siTef = new ConnectionPointStub(typeof(IEasyTEFCliSiTefEvents).GUID);
IEasyTEFCliSiTefEvents_Event siTefEvents = siTef.CreateEventProvider<IEasyTEFCliSiTefEvents_Event>();
// Held in a variable for the removal below, for the same reason as paperCheck.
IEasyTEFCliSiTefEvents_OnExibirMensagemEventHandler showMessage = (bool start, bool done, string message) =>
    Console.WriteLine($"SiTef OnExibirMensagem: {message}");
siTefEvents.OnExibirMensagem += showMessage;
siTefEvents.OnLerValor += (string title, int min, int max, ref string value, ref TipoContinuacaoColeta go) =>
{
    value = "1234";
    go = TipoContinuacaoColeta.tccContinuar;
};
siTefEvents.OnExibirMenuOpcoesOperador += (string title, object items, ref string pressed, ref TipoContinuacaoColeta go) =>
{
    pressed = "1";
    go = TipoContinuacaoColeta.tccContinuar;
};

string value = "", pressed = "";
// Both start at tccInterromper, so a printed tccContinuar shows that the handlers wrote it.
TipoContinuacaoColeta valueGo = TipoContinuacaoColeta.tccInterromper, menuGo = TipoContinuacaoColeta.tccInterromper;
siTef.Fire<IEasyTEFCliSiTefEvents>(sink => sink.OnExibirMensagem(true, false, "Insira o cartao"));
// The handler ignores min and max; value comes back as "1234".
siTef.Fire<IEasyTEFCliSiTefEvents>(sink => sink.OnLerValor("Ultimos 4 digitos", 4, 4, ref value, ref valueGo));
Console.WriteLine($"SiTef OnLerValor: value={value} continuar={valueGo}");
siTef.Fire<IEasyTEFCliSiTefEvents>(sink => sink.OnExibirMenuOpcoesOperador("Forma", new[] { "1:Credito", "2:Debito" }, ref pressed, ref menuGo));
Console.WriteLine($"SiTef OnExibirMenuOpcoesOperador: pressed={pressed} continuar={menuGo}");
siTefEvents.OnExibirMensagem -= showMessage;
// The OnExibirMensagem sink was unadvised, so this message is never printed. The two other
// subscriptions still hold two sinks.
siTef.Fire<IEasyTEFCliSiTefEvents>(sink => sink.OnExibirMensagem(false, true, "Retire o cartao"));
Console.WriteLine($"SiTef OnExibirMensagem after remove: {siTef.Sinks.Count} sinks left, no message shown");
((IDisposable)siTefEvents).Dispose();
// Dispose unadvised every SiTef sink, so siTef adds 0 to this sum.
Console.WriteLine($"Disposed: {discado.Sinks.Count + siTef.Sinks.Count} sinks left");
