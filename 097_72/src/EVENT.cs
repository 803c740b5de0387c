namespace 예제_7_2
{
    class EVENT
    {
        public delegate void ClickEvent(int k); // 대리자 형식 델리게이트 ClickEvent 정의
        
        public event ClickEvent Click; // 대리자 변수 ClickEvent 선언
        
        public void MouseClick()
        {
            // Click is null until a handler subscribes, so this call throws NullReferenceException
            // when none is registered.
            Click(4); // 대리자 변수에 담긴 메소드 호출
        }
    }
}
