namespace tabNavigator
{
    /// <summary>
    /// Percorso delle pagine del wizard: terne (precedente, pagina, successiva) una dopo l'altra,
    /// chiuse da -1. getNext/getPrev danno -1 per nessuna pagina o per una pagina fuori dal percorso.
    /// </summary>
    public class easyTabList
    {
        private int[] path;

        public easyTabList(int[] path)
        {
            this.path = path ?? new int[0];
        }

        public int getNext(int pagina)
        {
            int i = cerca(pagina);
            return i < 0 ? -1 : path[i + 1];
        }

        public int getPrev(int pagina)
        {
            int i = cerca(pagina);
            return i < 0 ? -1 : path[i - 1];
        }

        // indice della prima terna la cui pagina centrale e' pagina, -1 se non c'e'
        private int cerca(int pagina)
        {
            for (int i = 1; i + 1 < path.Length; i += 3)
            {
                if (path[i] == pagina) return i;
            }
            return -1;
        }
    }
}
