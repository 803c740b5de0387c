/*
 * Registers OnClick on an EVENT's Click event, then MouseClick raises it with 4, printing that
 * value.
 */
using System;

namespace 예제_7_2
{
    class EventDemo
    {

        public static void OnClick(int k)
        {
            Console.WriteLine("이벤트 변수 k 는 {0}", k );
        }

        [STAThread]
        static void Main(string[] args)
        {
            EVENT e = new EVENT();
     
            // Must precede MouseClick, which invokes Click directly and would throw if nothing
            // were subscribed.
            e.Click += new EVENT.ClickEvent(OnClick); // 대리자 변수에 멤버 메소드 등록

            e.MouseClick();
        }
    }
}
