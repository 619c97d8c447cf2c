// Excel (.xls) export of the ComponentOne grid stand-ins, through NPOI.
using System.Collections.Generic;
using System.IO;
using NPOI.HSSF.UserModel;
using NPOI.SS.UserModel;

namespace C1.Win.C1FlexGrid
{
    internal static class Excel
    {
        public static void Grava(string arquivo, List<string[]> linhas, string planilha)
        {
            var pasta = new HSSFWorkbook();
            ISheet folha = pasta.CreateSheet(string.IsNullOrEmpty(planilha) ? "Planilha1" : planilha);
            for (int r = 0; r < linhas.Count; r++)
            {
                IRow linha = folha.CreateRow(r);
                for (int c = 0; c < linhas[r].Length; c++)
                {
                    double numero;
                    ICell celula = linha.CreateCell(c);
                    if (r > 0 && double.TryParse(linhas[r][c], out numero)) celula.SetCellValue(numero);
                    else celula.SetCellValue(linhas[r][c]);
                }
            }
            using (var saida = new FileStream(arquivo, FileMode.Create, FileAccess.Write)) pasta.Write(saida);
        }
    }
}
