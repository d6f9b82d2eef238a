/*
 * Carries one attachment linked to a reimbursement by CodReembolso, with its name, URL and file
 * contents as bytes.
 */
using System;

namespace Torrinia.DTO
{
    public class DocumentoDTO
    {
        public int AnexoReembolso { get; set; }

        public int CodReembolso { get; set; }
        
        public string NomeAnexo { get; set; }

        public string UrlAnexo { get; set; }

        /// <summary>
        /// Array representando o arquivo
        /// </summary>
        public byte[] AnexoBin { get; set; }
    }
}
