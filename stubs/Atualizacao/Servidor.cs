// Stand-in for the update server of 005 (files): serves the files of a folder under
// http://127.0.0.1:<porta>/robozenthi/. Usage: Atualizacao.exe porta pasta
using System;
using System.IO;
using System.Net;

namespace Atualizacao
{
    internal static class Servidor
    {
        private static void Main(string[] args)
        {
            string pasta = Path.GetFullPath(args[1]);
            var ouvinte = new HttpListener();
            ouvinte.Prefixes.Add("http://127.0.0.1:" + args[0] + "/");
            ouvinte.Start();
            Console.WriteLine("Atualizações em http://127.0.0.1:" + args[0] + "/robozenthi/ de " + pasta);
            while (true)
            {
                HttpListenerContext ctx = ouvinte.GetContext();
                string caminho = Uri.UnescapeDataString(ctx.Request.Url.AbsolutePath);
                string arquivo = caminho.StartsWith("/robozenthi/") ? Path.GetFullPath(Path.Combine(pasta, caminho.Substring(12))) : null;
                if (arquivo != null && arquivo.StartsWith(pasta) && File.Exists(arquivo))
                {
                    byte[] dados = File.ReadAllBytes(arquivo);
                    ctx.Response.ContentType = "application/octet-stream";
                    ctx.Response.OutputStream.Write(dados, 0, dados.Length);
                }
                else ctx.Response.StatusCode = caminho == "/" ? 200 : 404;
                ctx.Response.Close();
            }
        }
    }
}
