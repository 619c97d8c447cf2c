/*
 * Helpers the UI tests use to drive programs from outside. Inicia starts an executable of the test
 * binaries' folder under mono in a given working folder. Xdotool runs one xdotool command and
 * returns its trimmed output, and Janela, Clica, Confirma and ConfirmaAteTerminar build on it to
 * find windows by name and press Enter on windows named exactly OK. Liga makes a symbolic link
 * through libc, and NovaPasta creates an empty temporary folder with a unique name.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Threading;
using Xunit;

namespace Testes
{
    /// <summary>Runs a program of this folder under mono on the test's display and acts on its windows with xdotool.</summary>
    internal static class Programa
    {
        public static readonly string Pasta = AppDomain.CurrentDomain.BaseDirectory;

        public static Process Inicia(string trabalho, string exe, string argumentos)
        {
            var info = new ProcessStartInfo("mono", "\"" + Path.Combine(Pasta, exe) + "\" " + argumentos)
            {
                WorkingDirectory = trabalho, UseShellExecute = false,
                RedirectStandardOutput = true, RedirectStandardError = true
            };
            // Gives the child a Brazilian Portuguese UTF-8 locale through LANG.
            info.EnvironmentVariables["LANG"] = "pt_BR.UTF-8";
            Process p = Process.Start(info);
            // Both streams are redirected and read asynchronously into handlers that discard the
            // lines; reading them keeps the child from blocking once a pipe's buffer fills.
            p.OutputDataReceived += (s, e) => { };
            p.ErrorDataReceived += (s, e) => { };
            p.BeginOutputReadLine();
            p.BeginErrorReadLine();
            return p;
        }

        public static string Xdotool(string argumentos)
        {
            var info = new ProcessStartInfo("xdotool", argumentos) { UseShellExecute = false, RedirectStandardOutput = true, RedirectStandardError = true };
            using (Process p = Process.Start(info))
            {
                string saida = p.StandardOutput.ReadToEnd();
                p.WaitForExit();
                return saida.Trim();
            }
        }

        /// <summary>Waits for a visible window whose name matches the pattern and returns its id.</summary>
        public static string Janela(string nome, int segundos = 30)
        {
            // Polls twice a second, so the default of 30 seconds makes up to 60 searches before
            // the timeout.
            for (int i = 0; i < segundos * 2; i++)
            {
                string id = Xdotool("search --onlyvisible --name \"" + nome + "\"");
                // xdotool prints one window id per line, and the first match is taken.
                if (id.Length > 0) return id.Split('\n')[0];
                Thread.Sleep(500);
            }
            throw new TimeoutException("Janela não apareceu: " + nome);
        }

        public static void Clica(string nome)
        {
            // Clicks the left button 8 pixels right of and 8 pixels below the window's top-left
            // corner.
            Xdotool("mousemove --window " + Janela(nome) + " 8 8 click 1");
        }

        /// <summary>Answers each dialog with Enter until the program ends; returns how many were answered.</summary>
        public static int ConfirmaAteTerminar(Process p, int segundos = 60)
        {
            int dialogos = 0;
            DateTime limite = DateTime.Now.AddSeconds(segundos);
            // Checks once a second; each time a window named exactly OK is visible, Enter goes to
            // the focused window and counts as one dialog answered.
            while (!p.WaitForExit(1000))
            {
                // Past the deadline the program is killed before the timeout is thrown, so no
                // stray process is left on the display.
                if (DateTime.Now > limite) { p.Kill(); throw new TimeoutException("O programa não terminou"); }
                if (Xdotool("search --onlyvisible --name \"^OK$\"").Length == 0) continue;
                Xdotool("key Return");
                dialogos++;
            }
            return dialogos;
        }

        /// <summary>Answers the one dialog the program shows next.</summary>
        public static void Confirma()
        {
            Janela("^OK$");
            Xdotool("key Return");
            // Then waits up to 20 × 250 ms = 5 seconds for the OK window to go away, and returns
            // quietly if it stays.
            for (int i = 0; i < 20 && Xdotool("search --onlyvisible --name \"^OK$\"").Length > 0; i++) Thread.Sleep(250);
        }

        /// <summary>A symbolic link: one file under two names.</summary>
        public static void Liga(string alvo, string nome)
        {
            // symlink returns 0 on success; the new path nome points to alvo.
            if (symlink(alvo, nome) != 0) throw new IOException("symlink " + nome);
        }

        [System.Runtime.InteropServices.DllImport("libc")]
        static extern int symlink(string alvo, string nome);

        public static string NovaPasta()
        {
            string pasta = Path.Combine(Path.GetTempPath(), "teste-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(pasta);
            return pasta;
        }
    }
}
