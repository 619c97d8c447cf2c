using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;

namespace Testes
{
    /// <summary>
    /// Answers the message boxes a form shows while a test acts on it, as its user would: each is
    /// recorded and answered with the next button text queued in Respostas ("OK", "Yes" when none).
    /// </summary>
    internal sealed class Dialogos : IDisposable
    {
        public readonly List<string> Mensagens = new List<string>();
        public readonly Queue<string> Respostas = new Queue<string>();
        readonly Timer relogio = new Timer { Interval = 150 };

        public Dialogos()
        {
            relogio.Tick += delegate { Responde(); };
            relogio.Start();
        }

        void Responde()
        {
            foreach (Form f in Application.OpenForms.Cast<Form>().ToList())
            {
                if (!f.Visible) continue;
                if (f.GetType().Name == "MessageBoxForm")
                    Mensagens.Add((string)f.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(f));
                else if (f.GetType().Name == "DialogForm")
                    Mensagens.Add("[" + f.Text + "]");
                else continue;
                List<Button> botoes = f.Controls.OfType<Button>().ToList();
                string resposta = Respostas.Count > 0 ? Respostas.Dequeue() : null;
                Button botao = botoes.FirstOrDefault(b => b.Text == resposta)
                    ?? botoes.FirstOrDefault(b => b.Text == "OK" || b.Text == "Yes") ?? botoes.First();
                botao.PerformClick();
            }
        }

        public void Dispose()
        {
            relogio.Stop();
            relogio.Dispose();
        }
    }

    internal static class Tela
    {
        /// <summary>A control or component a form keeps in a private field.</summary>
        public static T Campo<T>(object form, string nome)
        {
            return (T)form.GetType().GetField(nome, BindingFlags.NonPublic | BindingFlags.Public | BindingFlags.Instance).GetValue(form);
        }
    }
}
